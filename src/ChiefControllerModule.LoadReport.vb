' Fills the NF_Chief form from one row of the Reports table, chosen by report id, but only when a
' database path is configured. LoadChiefForm builds an OLE DB connection string through
' IdentifySettings, runs one parameterized query, and copies each column into its control. When
' the separate name columns are blank it parses a combined name field with GetNameField, and when
' the combined field is blank it builds one with CombineNameFields. Trait grades, member grade and
' promotion recommendation are looked up in the shared lists performBlockArray, rankRateArray and
' promRecomArray, which must already be loaded. Some later steps read boxes filled earlier in the
' same pass, and the method ends by setting My.Settings.ScreenAction to "Update".
Imports System.Data.OleDb

Partial Module ChiefControllerModule

    ' This module has been added to hold the control statements that had been behind the forms.
    ' NF_Chief was the first form converted to have the code behind the form removed

#Region "Chief Methods"

    ''' <summary>
    ''' rptId must be numeric text once trimmed, so "  42 " selects report 42, while an empty or
    ''' non-numeric value makes CInt throw, and the exception leaves the method after the connection
    ''' is closed. Only the first matching row is read. When no row matches, the form keeps whatever
    ''' it already showed and ScreenAction is still set to "Update".
    ''' </summary>
    Public Sub LoadChiefForm(rptId As String)

        Dim cnReportCmd As OleDbCommand
        Dim reader As OleDbDataReader = Nothing
        Dim dbName As String

        ' With an empty DBPath the method does nothing at all: no query runs and ScreenAction is
        ' not changed.
        If Len(My.Settings.DBPath) > 0 Then
            ' The builder returned here passes through AddDBProvider before its ConnectionString
            ' is read, so both IdentifySettings calls must finish before the string is taken.
            Dim connBuilder As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(connBuilder)
            dbName = connBuilder.ConnectionString
            Dim cnReport As New OleDbConnection(dbName)
            ' There is no Catch. A failure in Open, in the id conversion or in any column read
            ' goes straight to the caller after Finally has closed the reader and connection, and
            ' the ScreenAction assignment after the block is skipped.
            Try
            cnReport.Open()
            ' OLE DB binds "?" placeholders by position, not by name, so the name given to the
            ' single parameter below has no effect on binding.
            cnReportCmd = New OleDbCommand("Select * from Reports where reportid = ? ", cnReport)
            cnReportCmd.Parameters.Clear()

            cnReportCmd.Parameters.AddWithValue("reportid", CInt(Trim(rptId)))
            reader = cnReportCmd.ExecuteReader
            ' HasRows is checked first so that the single Read is only made when a row exists. Any
            ' further rows with the same id are ignored.
            If reader.HasRows = True Then
                reader.Read()
                ' tbCParent is read back later, together with the member grade, to compute the
                ' summary ranking, so it must be filled before that step.
                If IsDBNull(reader("Parent")) = False Then NF_Chief.tbCParent.Text = reader("Parent")
                ' The combined name is built up front but used only when the stored FullName is
                ' blank.
                Dim nameString As String = CombineNameFields(reader("FirstName"), reader("MI"), reader("LastName"), reader("Suffix"))
                If IsDBNull(reader("FullName")) = False AndAlso Len(Trim(reader("FullName"))) > 0 Then
                    ' Mid keeps at most the first 27 characters: a 30-character name loses its
                    ' last 3, and shorter names are copied unchanged.
                    NF_Chief.tbCFullName.Text = Mid(reader("FullName"), 1, 27)
                ElseIf nameString IsNot "" AndAlso Len(Trim(nameString)) > 0 Then
                    NF_Chief.tbCFullName.Text = Mid(nameString, 1, 27)
                End If
                ' Each name part takes its own column when that is non-blank, or otherwise the
                ' part that GetNameField extracts from FullName under the given key. When both are
                ' blank, the box keeps its previous text.
                If IsDBNull(reader("LastName")) = False AndAlso Len(Trim(reader("LastName"))) > 0 Then
                    NF_Chief.tbCLastName.Text = reader("LastName")
                ElseIf IsDBNull(reader("FullName")) = False AndAlso Len(Trim(reader("FullName"))) > 0 Then
                    NF_Chief.tbCLastName.Text = GetNameField("LastName", reader("FullName"))
                End If
                If IsDBNull(reader("FirstName")) = False AndAlso Len(Trim(reader("FirstName"))) > 0 Then
                    NF_Chief.tbCFirstName.Text = reader("FirstName")
                ElseIf IsDBNull(reader("FullName")) = False AndAlso Len(Trim(reader("FullName"))) > 0 Then
                    NF_Chief.tbCFirstName.Text = GetNameField("FirstName", reader("FullName"))
                End If
                If IsDBNull(reader("MI")) = False AndAlso Len(Trim(reader("MI"))) > 0 Then
                    NF_Chief.tbCMI.Text = reader("MI")
                ElseIf IsDBNull(reader("FullName")) = False AndAlso Len(Trim(reader("FullName"))) > 0 Then
                    NF_Chief.tbCMI.Text = GetNameField("MI", reader("FullName"))
                End If
                If IsDBNull(reader("Suffix")) = False AndAlso Len(Trim(reader("Suffix"))) > 0 Then
                    NF_Chief.tbCSuffix.Text = reader("Suffix")
                ElseIf IsDBNull(reader("FullName")) = False AndAlso Len(Trim(reader("FullName"))) > 0 Then
                    NF_Chief.tbCSuffix.Text = GetNameField("Suffix", reader("FullName"))
                End If
                ' The rate goes into both the combo and the text box. tbCRate is the one read
                ' later to look up the member grade in rankRateArray.
                If IsDBNull(reader("rate")) = False Then
                    NF_Chief.coCRate.Text = reader("rate")
                    NF_Chief.tbCRate.Text = reader("rate")
                End If
                If IsDBNull(reader("desig")) = False Then
                    NF_Chief.tbCDesig1.Text = reader("Desig")
                    NF_Chief.tbCDesig2.Text = reader("Desig")
                End If
                ' The SSN is copied into both the masked box and the plain text box.
                If IsDBNull(reader("SSN")) = False Then
                    NF_Chief.mbCSocSecNm.Text = reader("SSN")
                    NF_Chief.tbCSocSecNm.Text = reader("SSN")
                End If
                ' The flag columns are tested without a DBNull check, and DBNull cannot convert to
                ' Boolean, so these columns must hold a value. Each If/Else simply sets the
                ' checkbox to the column's truth value.
                If reader("active") Then
                    NF_Chief.cbCActive.Checked = True
                Else : NF_Chief.cbCActive.Checked = False
                End If
                If reader("tar") Then
                    NF_Chief.cbCTAR.Checked = True
                Else : NF_Chief.cbCTAR.Checked = False
                End If
                If reader("inactive") Then
                    NF_Chief.cbCInactive.Checked = True
                Else : NF_Chief.cbCInactive.Checked = False
                End If
                If reader("atadsw") Then
                    NF_Chief.cbCATADSW.Checked = True
                Else : NF_Chief.cbCATADSW.Checked = False
                End If
                ' Here, as for every column guarded by IsDBNull, a NULL leaves the control's
                ' existing contents in place rather than clearing it.
                If IsDBNull(reader("uic")) = False Then NF_Chief.tbCUIC.Text = reader("UIC")
                If IsDBNull(reader("shipstation")) = False Then NF_Chief.tbCShipStation.Text = reader("shipstation")
                If IsDBNull(reader("promotionstatus")) = False Then NF_Chief.coCPromotionStatus.Text = reader("promotionstatus")
                If IsDBNull(reader("datereported")) = False Then
                    ' The display pattern is set before the value. "yyMMMdd" shows a two-digit
                    ' year, then the abbreviated month name, then a two-digit day.
                    NF_Chief.dteCDateReported.CustomFormat = "yyMMMdd"
                    NF_Chief.dteCDateReported.Value = reader("datereported")
                End If
                If reader("periodic") Then
                    NF_Chief.cbCPeriodic.Checked = True
                Else : NF_Chief.cbCPeriodic.Checked = False
                End If
                If reader("detind") Then
                    NF_Chief.cbCDetInd.Checked = True
                Else : NF_Chief.cbCDetInd.Checked = False
                End If
                If reader("frocking") Then
                    NF_Chief.cbCFrocking.Checked = True
                Else : NF_Chief.cbCFrocking.Checked = False
                End If
                If reader("special") Then
                    NF_Chief.cbCSpecial.Checked = True
                Else : NF_Chief.cbCSpecial.Checked = False
                End If
                If IsDBNull(reader("fromdate")) = False Then
                    NF_Chief.dteCFromDate.CustomFormat = "yyMMMdd"
                    NF_Chief.dteCFromDate.Value = reader("fromdate")
                End If
                If IsDBNull(reader("todate")) = False Then
                    NF_Chief.dteCToDate.CustomFormat = "yyMMMdd"
                    NF_Chief.dteCToDate.Value = reader("todate")
                End If
                If reader("nob") Then
                    NF_Chief.cbCNOB.Checked = True
                Else : NF_Chief.cbCNOB.Checked = False
                End If
                If reader("regular") Then
                    NF_Chief.cbCRegular.Checked = True
                Else : NF_Chief.cbCRegular.Checked = False
                End If
                If reader("concurrent") Then
                    NF_Chief.cbCConcurrent.Checked = True
                Else : NF_Chief.cbCConcurrent.Checked = False
                End If
                If reader("opscdr") Then
                    NF_Chief.cbCOpsCdr.Checked = True
                Else : NF_Chief.cbCOpsCdr.Checked = False
                End If
                If IsDBNull(reader("physicalreadinessdt")) = False Then
                    ' Physical readiness shows only month and year, each as two digits.
                    NF_Chief.dteCPhysicalReadiness.CustomFormat = "MM/yy"
                    NF_Chief.dteCPhysicalReadiness.Value = reader("physicalreadinessdt")
                End If
                If IsDBNull(reader("physicalreadiness2")) = False Then NF_Chief.coCPhysicalReadiness2.Text = reader("physicalreadiness2")
                If IsDBNull(reader("billetsubcat")) = False Then NF_Chief.coCBilletSubcat.Text = reader("billetsubcat")
                ' The reporting senior's combined name comes from first initial, middle initial
                ' and last name, and is used only when the ReportingSenior column is blank.
                Dim rsNameString As String = CombineNameFields(reader("RSFI"), reader("RSMI"), reader("RSLastName"))
                If IsDBNull(reader("ReportingSenior")) = False AndAlso Len(Trim(reader("ReportingSenior"))) > 0 Then
                    NF_Chief.tbCReportingSenior.Text = reader("ReportingSenior")
                ElseIf rsNameString IsNot "" AndAlso Len(Trim(rsNameString)) > 0 Then
                    NF_Chief.tbCReportingSenior.Text = rsNameString
                End If
                ' The reporting senior's parts fall back to parsing ReportingSenior, using the
                ' keys "RSLastName", "FI" and "MI".
                If IsDBNull(reader("RSLastName")) = False AndAlso Len(Trim(reader("RSLastName"))) > 0 Then
                    NF_Chief.tbCRSLastName.Text = reader("RSLastName")
                ElseIf IsDBNull(reader("ReportingSenior")) = False AndAlso Len(Trim(reader("ReportingSenior"))) > 0 Then
                    NF_Chief.tbCRSLastName.Text = GetNameField("RSLastName", reader("ReportingSenior"))
                End If
                If IsDBNull(reader("RSFI")) = False AndAlso Len(Trim(reader("RSFI"))) > 0 Then
                    NF_Chief.tbCRSFI.Text = reader("RSFI")
                ElseIf IsDBNull(reader("ReportingSenior")) = False AndAlso Len(Trim(reader("ReportingSenior"))) > 0 Then
                    NF_Chief.tbCRSFI.Text = GetNameField("FI", reader("ReportingSenior"))
                End If
                If IsDBNull(reader("RSMI")) = False AndAlso Len(Trim(reader("RSMI"))) > 0 Then
                    NF_Chief.tbCRSMI.Text = reader("RSMI")
                ElseIf IsDBNull(reader("ReportingSenior")) = False AndAlso Len(Trim(reader("ReportingSenior"))) > 0 Then
                    NF_Chief.tbCRSMI.Text = GetNameField("MI", reader("ReportingSenior"))
                End If
                If IsDBNull(reader("rsgrade")) = False Then NF_Chief.coCRSGrade.Text = reader("rsgrade")
                If IsDBNull(reader("rsdesig")) = False Then NF_Chief.tbCRSDesig.Text = reader("rsdesig")
                If IsDBNull(reader("rstitle")) = False Then NF_Chief.tbCRSTitle.Text = reader("rstitle")
                If IsDBNull(reader("rsuic")) = False Then NF_Chief.tbCRSUIC.Text = reader("rsuic")
                If IsDBNull(reader("rsssn")) = False Then NF_Chief.tbCRSocSecNm.Text = reader("rsssn")
                If IsDBNull(reader("achievements")) = False Then NF_Chief.tbCAchievements.Text = reader("achievements")
                If IsDBNull(reader("primaryduty")) = False Then NF_Chief.tbCPrimaryDuty.Text = reader("primaryduty")
                If IsDBNull(reader("duties")) = False Then
                    ' Trim removes the stored text's own outer spaces before a fixed 21-space
                    ' indent is added, so "Led team" becomes 21 spaces followed by "Led team". The
                    ' caret is then placed at position 20, inside that indent.
                    NF_Chief.tbCDuties.Text = Space(21) & Trim(reader("duties"))
                    NF_Chief.tbCDuties.SelectionStart = 20
                End If
                If IsDBNull(reader("datecounseled")) = False Then NF_Chief.coCDateCounseled.Text = reader("datecounseled")
                If IsDBNull(reader("CounselerLN")) = False AndAlso Len(Trim(reader("CounselerLN"))) > 0 Then
                    NF_Chief.tbCCounselerLN.Text = reader("CounselerLN")
                ElseIf IsDBNull(reader("counseler")) = False AndAlso Len(Trim(reader("counseler"))) > 0 Then
                    NF_Chief.tbCCounselerLN.Text = GetNameField("CounselerLN", reader("counseler"))
                End If
                If IsDBNull(reader("CounselerFI")) = False AndAlso Len(Trim(reader("CounselerFI"))) > 0 Then
                    NF_Chief.tbCCounselerFI.Text = reader("CounselerFI")
                    ' Only the first character of a stored first name is kept, so "John" becomes
                    ' "J".
                    If Len(NF_Chief.tbCCounselerFI.Text) > 1 Then NF_Chief.tbCCounselerFI.Text = Mid(NF_Chief.tbCCounselerFI.Text, 1, 1)
                ElseIf IsDBNull(reader("counseler")) = False AndAlso Len(Trim(reader("counseler"))) > 0 Then
                    NF_Chief.tbCCounselerFI.Text = GetNameField("FI", reader("counseler"))
                End If
                If IsDBNull(reader("CounselerMI")) = False AndAlso Len(Trim(reader("CounselerMI"))) > 0 Then
                    NF_Chief.tbCCounselerMI.Text = reader("CounselerMI")
                ElseIf IsDBNull(reader("counseler")) = False AndAlso Len(Trim(reader("counseler"))) > 0 Then
                    NF_Chief.tbCCounselerMI.Text = GetNameField("MI", reader("counseler"))
                End If
                Dim counselerNameField As String = ""
                ' This combined name is built from the raw CounselerFI, CounselerMI and
                ' CounselerLN columns, not from the boxes filled above. Parts parsed out of the
                ' counseler column therefore do not feed it.
                counselerNameField = CombineNameFields(reader("CounselerFI"), reader("CounselerMI"), reader("CounselerLN"))

                If Len(Trim(counselerNameField)) > 0 Then
                    ' The combined name is cut to 20 characters. When it is blank the box is set
                    ' to Nothing, which clears any earlier text.
                    NF_Chief.tbCCounseler.Text = Mid(counselerNameField, 1, 20)
                Else : NF_Chief.tbCCounseler.Text = Nothing
                End If
                If IsDBNull(reader("lead")) = False Then
                    NF_Chief.cbCLead.Text = reader("lead")
                    ' For Lead, the stored value is used as an index into the grade combo's Items,
                    ' so 2 selects the third item and a value outside the list throws. The trait
                    ' lookup below supplies only the description, and cbCLead shows the raw stored
                    ' value.
                    NF_Chief.coCLEADTraitGd.SelectedItem = NF_Chief.coCLEADTraitGd.Items(reader("lead"))
                    Dim newEntry As New PerformBlockClass

                    ' Each trait is matched on its own name and the stored value. performBlockArray
                    ' must already be loaded and must contain a match, because the result is
                    ' dereferenced without a check.
                    newEntry = performBlockArray.Find(Function(xx) xx.PerformTrt = "Lead" AndAlso xx.PerformVal = reader("lead"))

                    NF_Chief.tbCLeadTraitDn.Text = newEntry.PerformDn
                End If
                If IsDBNull(reader("leadDn1")) = False Then NF_Chief.cbCLEADDN1.Text = reader("Leaddn1")
                If IsDBNull(reader("leadDn2")) = False Then NF_Chief.cbCLEADDN2.Text = reader("Leaddn2")
                If IsDBNull(reader("leadDn3")) = False Then NF_Chief.cbCLEADDN3.Text = reader("Leaddn3")
                If IsDBNull(reader("tac")) = False Then
                    Dim newEntry As New PerformBlockClass

                    ' For the other traits, the entry matched on trait key and stored value
                    ' supplies the grade selection, the description and the value text. The keys
                    ' "TAC", "PROF", "MIS", "EO", "TEAM" and "MIL" must equal the PerformTrt
                    ' strings in performBlockArray.
                    newEntry = performBlockArray.Find(Function(xx) xx.PerformTrt = "TAC" AndAlso xx.PerformVal = reader("Tac"))

                    NF_Chief.coCTACTraitGd.SelectedItem = newEntry.PerformGd
                    NF_Chief.tbCTacTraitDn.Text = newEntry.PerformDn
                    NF_Chief.cbCTac.Text = newEntry.PerformVal
                End If
                If IsDBNull(reader("tacDn1")) = False Then NF_Chief.cbCTACDN1.Text = reader("tacdn1")
                If IsDBNull(reader("tacDn2")) = False Then NF_Chief.cbCTACDN2.Text = reader("tacdn2")
                If IsDBNull(reader("tacDn3")) = False Then NF_Chief.cbCTACDN3.Text = reader("tacdn3")
                If IsDBNull(reader("prof")) = False Then
                    Dim newEntry As New PerformBlockClass

                    newEntry = performBlockArray.Find(Function(xx) xx.PerformTrt = "PROF" AndAlso xx.PerformVal = reader("Prof"))

                    NF_Chief.coCPROFTraitGd.SelectedItem = newEntry.PerformGd
                    NF_Chief.tbCProfTraitDn.Text = newEntry.PerformDn
                    NF_Chief.cbCProf.Text = newEntry.PerformVal
                    ' This index-based selection runs after the one taken from the lookup, so it
                    ' decides which PROF grade item stays selected.
                    NF_Chief.coCPROFTraitGd.SelectedItem = NF_Chief.coCPROFTraitGd.Items(reader("prof"))
                End If
                If IsDBNull(reader("profDn1")) = False Then NF_Chief.cbCPROFDN1.Text = reader("profdn1")
                If IsDBNull(reader("profDn2")) = False Then NF_Chief.cbCPROFDN2.Text = reader("profdn2")
                If IsDBNull(reader("profDn3")) = False Then NF_Chief.cbCPROFDN3.Text = reader("profdn3")
                If IsDBNull(reader("mis")) = False Then
                    Dim newEntry As New PerformBlockClass

                    newEntry = performBlockArray.Find(Function(xx) xx.PerformTrt = "MIS" AndAlso xx.PerformVal = reader("mis"))

                    NF_Chief.coCMISTraitGd.SelectedItem = newEntry.PerformGd
                    NF_Chief.tbCMisTraitDn.Text = newEntry.PerformDn
                    NF_Chief.cbCMis.Text = newEntry.PerformVal
                End If
                If IsDBNull(reader("misDn1")) = False Then NF_Chief.cbCMISDN1.Text = reader("misdn1")
                If IsDBNull(reader("misDn2")) = False Then NF_Chief.cbCMISDN2.Text = reader("misdn2")
                If IsDBNull(reader("misDn3")) = False Then NF_Chief.cbCMISDN3.Text = reader("misdn3")
                If IsDBNull(reader("eo")) = False Then
                    Dim newEntry As New PerformBlockClass

                    newEntry = performBlockArray.Find(Function(xx) xx.PerformTrt = "EO" AndAlso xx.PerformVal = reader("EO"))

                    NF_Chief.coCEOTraitGd.SelectedItem = newEntry.PerformGd
                    NF_Chief.tbCEOTraitDn.Text = newEntry.PerformDn
                    NF_Chief.cbCEO.Text = newEntry.PerformVal
                End If
                If IsDBNull(reader("eoDn1")) = False Then NF_Chief.cbCEODN1.Text = reader("eodn1")
                If IsDBNull(reader("eoDn2")) = False Then NF_Chief.cbCEODN2.Text = reader("eodn2")
                If IsDBNull(reader("eoDn3")) = False Then NF_Chief.cbCEODN3.Text = reader("eodn3")
                If IsDBNull(reader("team")) = False Then
                    Dim newEntry As New PerformBlockClass

                    newEntry = performBlockArray.Find(Function(xx) xx.PerformTrt = "TEAM" AndAlso xx.PerformVal = reader("team"))

                    NF_Chief.coCTEAMTraitGd.SelectedItem = newEntry.PerformGd
                    NF_Chief.tbCTeamTraitDn.Text = newEntry.PerformDn
                    NF_Chief.cbCTeam.Text = newEntry.PerformVal
                End If
                If IsDBNull(reader("teamDn1")) = False Then NF_Chief.cbCTEAMDN1.Text = reader("teamdn1")
                If IsDBNull(reader("teamDn2")) = False Then NF_Chief.cbCTEAMDN2.Text = reader("teamdn2")
                If IsDBNull(reader("teamDn3")) = False Then NF_Chief.cbCTEAMDN3.Text = reader("teamdn3")
                If IsDBNull(reader("mil")) = False Then
                    Dim newEntry As New PerformBlockClass

                    newEntry = performBlockArray.Find(Function(xx) xx.PerformTrt = "MIL" AndAlso xx.PerformVal = reader("mil"))

                    NF_Chief.coCMILTraitGd.SelectedItem = newEntry.PerformGd
                    NF_Chief.tbCMilTraitDn.Text = newEntry.PerformDn
                    NF_Chief.cbCMil.Text = newEntry.PerformVal
                End If
                If IsDBNull(reader("milDn1")) = False Then NF_Chief.cbCMILDN1.Text = reader("mildn1")
                If IsDBNull(reader("milDn2")) = False Then NF_Chief.cbCMILDN2.Text = reader("mildn2")
                If IsDBNull(reader("milDn3")) = False Then NF_Chief.cbCMILDN3.Text = reader("mildn3")
                If IsDBNull(reader("SummaryRank")) = False Then NF_Chief.mbCSummaryRank.Text = reader("SummaryRank")
                'SummaryRank
                Dim cRate As String
                Dim cmbgrade As RankRateClass
                cRate = NF_Chief.tbCRate.Text
                cmbgrade = New RankRateClass
                ' The grade is found by matching the rate text already placed in tbCRate. With no
                ' match, tbCMbrGrade keeps its previous text, and the ranking below uses whatever
                ' that box holds.
                cmbgrade = rankRateArray.Find(Function(xx) xx.RankRate = cRate)
                If IsNothing(cmbgrade) = False Then NF_Chief.tbCMbrGrade.Text = cmbgrade.Grade
                ' The ranking is computed from the grade and parent boxes, not from reader
                ' columns, which is why both boxes must be filled before this line.
                NF_Chief.tbCSummaryRankOf.Text = ChiefSummaryRankingofBlock42(NF_Chief.tbCMbrGrade.Text, NF_Chief.tbCParent.Text).ToString
                If IsDBNull(reader("recommenda")) = False Then NF_Chief.tbCRecommendA.Text = reader("recommenda")
                If IsDBNull(reader("recommendb")) = False Then NF_Chief.tbCRecommendB.Text = reader("recommendb")
                If IsDBNull(reader("comments")) = False Then NF_Chief.tbCComments.Text = reader("comments")
                ' When nob is set, the five summary values come from the record and are read
                ' without a DBNull check. Otherwise they are copied from NF_Main's promotion
                ' boxes, which must already be populated.
                If reader("nob") Then
                    NF_Chief.tbCSummarySP.Text = reader("SummarySP")
                    NF_Chief.tbCSummaryProg.Text = reader("SummaryProg")
                    NF_Chief.tbCSummaryProm.Text = reader("SummaryProm")
                    NF_Chief.tbCSummaryMP.Text = reader("SummaryMP")
                    NF_Chief.tbCSummaryEP.Text = reader("SummaryEP")
                Else
                    NF_Chief.tbCSummarySP.Text = NF_Main.tbPromSP.Text
                    NF_Chief.tbCSummaryProg.Text = NF_Main.tbPromPG.Text
                    NF_Chief.tbCSummaryProm.Text = NF_Main.tbPromPM.Text
                    NF_Chief.tbCSummaryMP.Text = NF_Main.tbPromMP.Text
                    NF_Chief.tbCSummaryEP.Text = NF_Main.tbPromEP.Text
                End If
                If IsDBNull(reader("promotionrecom")) = False Then
                    ' Matched by value, so the stored number must equal a PromotionVal in
                    ' promRecomArray. A NULL selects "NOB".
                    Dim newEntry As PromRecomClass = promRecomArray.Find(Function(xx) xx.PromotionVal = reader("promotionrecom"))
                    ' The description of the matched entry, not its number, becomes the combo's
                    ' selected item.
                    NF_Chief.coCIndPromRecom.SelectedItem = newEntry.PromotionDn
                Else : NF_Chief.coCIndPromRecom.SelectedItem = "NOB"
                End If
                ' The statement flags are assigned straight to Checked, so these columns must be
                ' non-null Boolean values.
                NF_Chief.cbCStatementYes.Checked = reader("statementyes")
                NF_Chief.cbCStatementNo.Checked = reader("statementno")
                ' The value is converted to Double and shown in fixed-point format, so 4.1 shows
                ' as "4.10" where the current culture uses two decimal digits.
                If IsDBNull(reader("rsca")) = False Then NF_Chief.mbCRSCA.Text = CDbl(reader("rsca")).ToString("f")
                ' Each reviewing senior part prefers its own column and otherwise is parsed from
                ' rsInfo with the keys "RRSLastName", "FI", "MI", "Grade", "Command" and "UIC".
                If IsDBNull(reader("RRSLastName")) = False AndAlso Len(Trim(reader("RRSLastName"))) > 0 Then
                    NF_Chief.tbCRRSLastName.Text = reader("RRSLastName")
                ElseIf IsDBNull(reader("rsInfo")) = False AndAlso Len(Trim(reader("rsInfo"))) > 0 Then
                    NF_Chief.tbCRRSLastName.Text = GetNameField("RRSLastName", reader("rsInfo"))
                End If
                If IsDBNull(reader("RRSFI")) = False AndAlso Len(Trim(reader("RRSFI"))) > 0 Then
                    NF_Chief.tbCRRSFI.Text = reader("RRSFI")
                ElseIf IsDBNull(reader("rsInfo")) = False AndAlso Len(Trim(reader("rsInfo"))) > 0 Then
                    NF_Chief.tbCRRSFI.Text = GetNameField("FI", reader("rsInfo"))
                End If
                If IsDBNull(reader("RRSMI")) = False AndAlso Len(Trim(reader("RRSMI"))) > 0 Then
                    NF_Chief.tbCRRSMI.Text = reader("RRSMI")
                ElseIf IsDBNull(reader("rsInfo")) = False AndAlso Len(Trim(reader("rsInfo"))) > 0 Then
                    NF_Chief.tbCRRSMI.Text = GetNameField("MI", reader("rsInfo"))
                End If
                If IsDBNull(reader("rrsgrade")) = False AndAlso Len(Trim(reader("rrsgrade"))) > 0 Then
                    NF_Chief.coCRRSGrade.Text = reader("rrsgrade")
                ElseIf IsDBNull(reader("rsInfo")) = False AndAlso Len(Trim(reader("rsInfo"))) > 0 Then
                    NF_Chief.coCRRSGrade.Text = GetNameField("Grade", reader("rsInfo"))
                End If
                If IsDBNull(reader("RRSCommand")) = False AndAlso Len(Trim(reader("RRSCommand"))) > 0 Then
                    NF_Chief.tbCRRSCommand.Text = reader("RRSCommand")
                ElseIf IsDBNull(reader("rsInfo")) = False AndAlso Len(Trim(reader("rsInfo"))) > 0 Then
                    NF_Chief.tbCRRSCommand.Text = GetNameField("Command", reader("rsInfo"))
                End If
                If IsDBNull(reader("rrsuic")) = False AndAlso Len(Trim(reader("rrsuic"))) > 0 Then
                    NF_Chief.tbCRRSUIC.Text = reader("rrsuic")
                ElseIf IsDBNull(reader("rsInfo")) = False AndAlso Len(Trim(reader("rsInfo"))) > 0 Then
                    NF_Chief.tbCRRSUIC.Text = GetNameField("UIC", reader("rsInfo"))
                End If
                ' want to use rsInfo if build, but if no rsinfo, to construct 
                Dim crsInfo As String = CombineRSInfoFields(reader("RRSFI"), reader("RRSMI"), reader("RRSLastName"), reader("rrsgrade"), reader("RRSCommand"), reader("rrsuic"))
                ' The trimmed stored rsInfo takes precedence. Only when it is blank is the string
                ' built from the six separate columns used, and if both are blank the box keeps
                ' its previous text.
                If IsDBNull(reader("rsInfo")) = False AndAlso Len(Trim(reader("rsInfo"))) > 0 Then
                    NF_Chief.tbCRSInfo.Text = Trim(reader("rsInfo"))
                ElseIf Len(Trim(crsInfo)) > 0 Then
                    NF_Chief.tbCRSInfo.Text = crsInfo
                End If
                ' The address and contact columns are copied unchanged whenever they are non-null.
                If IsDBNull(reader("rsAddress1")) = False Then NF_Chief.tbCRSAddress1.Text = reader("rsAddress1")
                If IsDBNull(reader("rsAddress2")) = False Then NF_Chief.tbCRSAddress2.Text = reader("rsAddress2")
                If IsDBNull(reader("rsCity")) = False Then NF_Chief.tbCRSCity.Text = reader("rsCity")
                If IsDBNull(reader("rsState")) = False Then NF_Chief.coCRSState.Text = reader("rsState")
                If IsDBNull(reader("rsZipcd")) = False Then NF_Chief.mbCRSZipCd.Text = reader("rsZipcd")
                If IsDBNull(reader("rsPhone")) = False Then NF_Chief.mbCRSPhone.Text = reader("rsPhone")
                If IsDBNull(reader("rsDSN")) = False Then NF_Chief.mbCRSDSN.Text = reader("rsDSN")
                If IsDBNull(reader("rsAddress")) = False Then NF_Chief.tbCRSAddress.Text = reader("rsAddress")
            End If
            Finally
                ' reader is still Nothing if Open, the id conversion or ExecuteReader failed,
                ' which is why it is tested before Close. The reader is closed before its
                ' connection.
                If reader IsNot Nothing Then reader.Close()
                cnReport.Close()
                cnReport.Dispose()
            End Try
            ' This line runs only when the Try block finished without an exception, and it runs
            ' even when no row matched.
            My.Settings.ScreenAction = "Update"
        End If
    End Sub
#End Region

End Module
