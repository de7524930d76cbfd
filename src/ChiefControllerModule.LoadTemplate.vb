' Reads one row from the Folders table by its numeric ID and copies its columns into the controls
' of the NF_Chief form. The connection string comes from AddDataSourceDBPath, and AddDBProvider
' adds to it before the connection opens. Most text columns are copied only when not null, while
' the boolean flags are assigned directly. Composite name columns are split with GetNameField.
' Trait grades, the promotion recommendation and the rate are looked up in performBlockArray,
' promRecomArray and rankRateArray to fill descriptions and the member grade, which then feeds
' ChiefSummaryRankingofBlock42.
Imports System.Data.OleDb
Partial Module ChiefControllerModule
    Public Sub LoadChiefFromTemplate(rptId As String)
        ' With no database path configured the method returns at once and the form keeps whatever
        ' it already shows.
        If Len(My.Settings.DBPath) <= 0 Then Return
		Dim connStr = AddDataSourceDBPath()
		AddDBProvider(connStr)
		' The connection is created before the Try, so the Finally block can close and dispose it
		' even when opening, reading or a conversion throws.
		Dim cnnOLEDB As New OleDbConnection(connStr.ConnectionString)
		Try
		cnnOLEDB.Open()
		Dim cmd As OleDbCommand = New OleDbCommand("Select * from Folders where FolderID = ? ", cnnOLEDB)
		cmd.Parameters.Clear()
		' The query uses a positional "?" placeholder, so OleDb binds this parameter by order and
		' its name is only a label. The ID is trimmed and converted first, so " 12 " becomes 12
		' and a non-numeric ID throws before the reader runs.
		cmd.Parameters.AddWithValue("FolderID", CInt(Trim(rptId)))
		Dim rdr As OleDbDataReader = cmd.ExecuteReader()
		' Only the first matching row is read; when there is none, no control on the form is
		' changed.
		If rdr.HasRows Then
			rdr.Read()
			If Not IsDBNull(rdr("folderid")) Then
				' The parent box receives "a " plus the folder ID, so folder 12 gives "a 12"; this
				' text is passed to the ranking calculation near the end.
				NF_Chief.tbCParent.Text = ("a " & CStr(rdr("folderid")))
			End If
			' GetNameField receives the raw FullName value, which may be DBNull here, before the
			' null check that guards the full-name box.
			NF_Chief.tbCLastName.Text = GetNameField("LastName", rdr("FullName"))
			NF_Chief.tbCFirstName.Text = GetNameField("FirstName", rdr("FullName"))
			NF_Chief.tbCMI.Text = GetNameField("MI", rdr("FullName"))
			NF_Chief.tbCSuffix.Text = GetNameField("Suffix", rdr("FullName"))
			If Not IsDBNull(rdr("FullName")) Then
				' Mid keeps at most the first 27 characters; shorter names are copied unchanged.
				NF_Chief.tbCFullName.Text = Mid(CStr(rdr("FullName")), 1, 27)
			End If
			If Not IsDBNull(rdr("rate")) Then
				' The rate goes into both the combo and the text box; the text box value is what
				' the grade lookup further down reads.
				NF_Chief.coCRate.SelectedItem = CStr(rdr("rate"))
				NF_Chief.tbCRate.Text = rdr("rate")
			End If
			If Not IsDBNull(rdr("desig")) Then
				NF_Chief.tbCDesig1.Text = rdr("Desig")
				NF_Chief.tbCDesig2.Text = rdr("Desig")
			End If
			If Not IsDBNull(rdr("SSN")) Then
				NF_Chief.mbCSocSecNm.Text = rdr("SSN")
				NF_Chief.tbCSocSecNm.Text = rdr("SSN")
			End If

			' These flag columns are assigned without a null check, so the row is expected to hold
			' a value in each, converted implicitly to Boolean.
			NF_Chief.cbCActive.Checked = rdr("active")
			NF_Chief.cbCTAR.Checked = rdr("tar")
			NF_Chief.cbCInactive.Checked = rdr("inactive")
			NF_Chief.cbCATADSW.Checked = rdr("atadsw")
			If Not IsDBNull(rdr("uic")) Then
				NF_Chief.tbCUIC.Text = rdr("UIC")
			End If
			If Not IsDBNull(rdr("shipstation")) Then
				NF_Chief.tbCShipStation.Text = rdr("shipstation")
			End If
			If Not IsDBNull(rdr("promotionstatus")) Then
				NF_Chief.coCPromotionStatus.Text = rdr("promotionstatus")
			End If
			If Not IsDBNull(rdr("datereported")) Then
				' The custom format shows a two-digit year, abbreviated month name and two-digit
				' day.
				NF_Chief.dteCDateReported.CustomFormat = "yyMMMdd"
				NF_Chief.dteCDateReported.Value = CDate(rdr("datereported"))
			End If
			NF_Chief.cbCPeriodic.Checked = rdr("periodic")
			NF_Chief.cbCDetInd.Checked = CBool(rdr("detind"))
			NF_Chief.cbCFrocking.Checked = CBool(rdr("frocking"))
			NF_Chief.cbCSpecial.Checked = CBool(rdr("special"))
			If Not IsDBNull(rdr("fromdate")) Then
				NF_Chief.dteCFromDate.CustomFormat = "yyMMMdd"
				NF_Chief.dteCFromDate.Value = CDate(rdr("fromdate"))
			End If
			If Not IsDBNull(rdr("todate")) Then
				NF_Chief.dteCToDate.CustomFormat = "yyMMMdd"
				NF_Chief.dteCToDate.Value = CDate(rdr("todate"))
			End If
			NF_Chief.cbCNOB.Checked = CBool(rdr("nob"))
			NF_Chief.cbCRegular.Checked = rdr("regular")
			NF_Chief.cbCConcurrent.Checked = rdr("concurrent")
			NF_Chief.cbCOpsCdr.Checked = CBool(rdr("opscdr"))
			If Not IsDBNull(rdr("billetsubcat")) Then
				NF_Chief.coCBilletSubcat.Text = rdr("billetsubcat")
			End If
			If Not IsDBNull(rdr("reportingsenior")) Then
				NF_Chief.tbCReportingSenior.Text = rdr("reportingsenior")
				' When the reporting senior is "NMN", the full text is still shown but the last
				' name and initial boxes are left unchanged.
				If Not Trim(CStr(rdr("reportingsenior"))) = "NMN" Then
					NF_Chief.tbCRSLastName.Text = GetNameField("RSLastName", rdr("reportingsenior"))
					NF_Chief.tbCRSFI.Text = GetNameField("FI", rdr("reportingsenior"))
					NF_Chief.tbCRSMI.Text = GetNameField("MI", rdr("reportingsenior"))
				End If
			End If
			If Not IsDBNull(rdr("rsgrade")) Then
				NF_Chief.coCRSGrade.SelectedItem = CStr(rdr("rsgrade"))
			End If
			If Not IsDBNull(rdr("rsdesig")) Then
				NF_Chief.tbCRSDesig.Text = rdr("rsdesig")
			End If
			If Not IsDBNull(rdr("rstitle")) Then
				NF_Chief.tbCRSTitle.Text = rdr("rstitle")
			End If
			If Not IsDBNull(rdr("rsuic")) Then
				NF_Chief.tbCRSUIC.Text = rdr("rsuic")
			End If
			If Not IsDBNull(rdr("rsssn")) Then
				NF_Chief.tbCRSocSecNm.Text = rdr("rsssn")
			End If
			If Not IsDBNull(rdr("achievements")) Then
				NF_Chief.tbCAchievements.Text = rdr("achievements")
			End If
			If Not IsDBNull(rdr("primaryduty")) Then
				NF_Chief.tbCPrimaryDuty.Text = rdr("primaryduty")
			End If
			If Not IsDBNull(rdr("duties")) Then
				' The duties text is trimmed and then preceded by 21 spaces, so "Leads team"
				' becomes 31 characters; the caret is placed at 20, inside that padding.
				NF_Chief.tbCDuties.Text = Space(21) & Trim(CStr(rdr("duties")))
				NF_Chief.tbCDuties.SelectionStart = 20
			End If
			If Not IsDBNull(rdr("datecounseled")) Then
				NF_Chief.coCDateCounseled.Text = rdr("datecounseled")
			End If
			' The counselor boxes are filled only when the column is non-null, not blank after
			' trimming and not "NMN"; otherwise they keep their previous text.
			If Not IsDBNull(rdr("counseler")) AndAlso Len(Trim(CStr(rdr("Counseler")))) > 0 Then
				If Not Trim(CStr(rdr("Counseler"))) = "NMN" Then
					NF_Chief.tbCCounseler.Text = rdr("counseler")
					NF_Chief.tbCCounselerLN.Text = GetNameField("CounselerLN", rdr("counseler"))
					NF_Chief.tbCCounselerFI.Text = GetNameField("FI", rdr("counseler"))
					NF_Chief.tbCCounselerMI.Text = GetNameField("MI", rdr("counseler"))
				End If
			End If

			If Not IsDBNull(rdr("lead")) Then
				' The grade value is used as a zero-based index into the combo's Items, so grade 3
				' selects the fourth item, and a grade past the last item throws.
				NF_Chief.cbCLead.Text = rdr("lead")
				NF_Chief.coCLEADTraitGd.SelectedItem = NF_Chief.coCLEADTraitGd.Items(rdr("lead"))
				' The new instance is replaced by the result of Find, which returns Nothing when
				' no row matches.
				Dim thisPerformBlocks As New PerformBlockClass

				thisPerformBlocks = performBlockArray.Find(Function(performs)
															   ' A description row is keyed by the grade value
															   ' with ".0" and the trait name, so for grade 4 the
															   ' lookup is "4.0" with "Lead".
															   Return performs.PerformVal = CStr(rdr("lead")) & ".0" AndAlso
						  performs.PerformTrt = "Lead"
														   End Function)
				' When no description row matches, the description box keeps its previous text.
				If Not IsNothing(thisPerformBlocks) Then NF_Chief.tbCLeadTraitDn.Text = thisPerformBlocks.PerformDn
			End If
			If Not IsDBNull(rdr("tac")) Then
				' Here the displayed grade gets ".0" appended, so 3 shows as "3.0"; the same ".0"
				' form is the lookup key, with trait name "TAC".
				NF_Chief.cbCTac.Text = rdr("tac") & ".0"
				NF_Chief.coCTACTraitGd.SelectedItem = NF_Chief.coCTACTraitGd.Items(rdr("tac"))
				Dim thisPerformBlocks As New PerformBlockClass

				thisPerformBlocks = performBlockArray.Find(Function(performs)
															   Return performs.PerformVal = rdr("tac") & ".0" AndAlso
			performs.PerformTrt = "TAC"
														   End Function)
				If Not IsNothing(thisPerformBlocks) Then NF_Chief.tbCTacTraitDn.Text = thisPerformBlocks.PerformDn
			End If
			If Not IsDBNull(rdr("prof")) Then
				' This block repeats the Lead pattern with the uppercase trait key "PROF".
				NF_Chief.cbCProf.Text = rdr("prof")
				NF_Chief.coCPROFTraitGd.SelectedItem = NF_Chief.coCPROFTraitGd.Items(rdr("prof"))
				Dim thisPerformBlocks As New PerformBlockClass

				thisPerformBlocks = performBlockArray.Find(Function(performs)
															   Return performs.PerformVal = rdr("prof") & ".0" AndAlso
					  performs.PerformTrt = "PROF"
														   End Function)
				If Not IsNothing(thisPerformBlocks) Then NF_Chief.tbCProfTraitDn.Text = thisPerformBlocks.PerformDn
			End If
			' The MIS, EO, TEAM and MIL blocks all follow the TAC pattern, each matching its own
			' uppercase trait key and filling its own description box.
			If Not IsDBNull(rdr("mis")) Then
				NF_Chief.cbCMis.Text = rdr("mis") & ".0"
				NF_Chief.coCMISTraitGd.SelectedItem = NF_Chief.coCMISTraitGd.Items(rdr("mis"))
				Dim thisPerformBlocks As New PerformBlockClass

				thisPerformBlocks = performBlockArray.Find(Function(performs)
															   Return performs.PerformVal = rdr("mis") & ".0" AndAlso
					  performs.PerformTrt = "MIS"
														   End Function)
				If Not IsNothing(thisPerformBlocks) Then NF_Chief.tbCMisTraitDn.Text = thisPerformBlocks.PerformDn
			End If
			If Not IsDBNull(rdr("eo")) Then
				NF_Chief.cbCEO.Text = rdr("eo") & ".0"
				NF_Chief.coCEOTraitGd.SelectedItem = NF_Chief.coCEOTraitGd.Items(rdr("eo"))
				Dim thisPerformBlocks As New PerformBlockClass

				thisPerformBlocks = performBlockArray.Find(Function(performs)
															   Return performs.PerformVal = rdr("eo") & ".0" AndAlso
					  performs.PerformTrt = "EO"
														   End Function)
				If Not IsNothing(thisPerformBlocks) Then NF_Chief.tbCEOTraitDn.Text = thisPerformBlocks.PerformDn
			End If
			If Not IsDBNull(rdr("team")) Then
				NF_Chief.cbCTeam.Text = rdr("team") & ".0"
				NF_Chief.coCTEAMTraitGd.SelectedItem = NF_Chief.coCTEAMTraitGd.Items(rdr("team"))
				Dim thisPerformBlocks As New PerformBlockClass

				thisPerformBlocks = performBlockArray.Find(Function(performs)
															   Return performs.PerformVal = rdr("team") & ".0" AndAlso
					  performs.PerformTrt = "TEAM"
														   End Function)
				If Not IsNothing(thisPerformBlocks) Then NF_Chief.tbCTeamTraitDn.Text = thisPerformBlocks.PerformDn
			End If
			If Not IsDBNull(rdr("mil")) Then
				NF_Chief.cbCMil.Text = rdr("mil") & ".0"
				NF_Chief.coCMILTraitGd.SelectedItem = NF_Chief.coCMILTraitGd.Items(rdr("mil"))
				Dim thisPerformBlocks As New PerformBlockClass

				thisPerformBlocks = performBlockArray.Find(Function(performs)
															   Return performs.PerformVal = rdr("mil") & ".0" AndAlso
					  performs.PerformTrt = "MIL"
														   End Function)
				If Not IsNothing(thisPerformBlocks) Then NF_Chief.tbCMilTraitDn.Text = thisPerformBlocks.PerformDn
			End If
			If Not IsDBNull(rdr("recommenda")) Then
				NF_Chief.tbCRecommendA.Text = rdr("recommenda")
			End If
			If Not IsDBNull(rdr("recommendb")) Then
				NF_Chief.tbCRecommendB.Text = rdr("recommendb")
			End If
			If Not IsDBNull(rdr("comments")) Then
				NF_Chief.tbCComments.Text = rdr("comments")
			End If
			' When nob is true, the five summary boxes come from the row's summary columns, which
			' are read without a null check; when false, they are copied from the matching
			' promotion boxes on NF_Main.
			If rdr("nob") Then
				NF_Chief.tbCSummarySP.Text = rdr("SummarySP")
				NF_Chief.tbCSummaryProg.Text = rdr("SummaryProg")
				NF_Chief.tbCSummaryProm.Text = rdr("SummaryProm")
				NF_Chief.tbCSummaryMP.Text = rdr("SummaryMP")
				NF_Chief.tbCSummaryEP.Text = rdr("SummaryEP")
			Else
				NF_Chief.tbCSummarySP.Text = NF_Main.tbPromSP.Text
				NF_Chief.tbCSummaryProg.Text = NF_Main.tbPromPG.Text
				NF_Chief.tbCSummaryProm.Text = NF_Main.tbPromPM.Text
				NF_Chief.tbCSummaryMP.Text = NF_Main.tbPromMP.Text
				NF_Chief.tbCSummaryEP.Text = NF_Main.tbPromEP.Text
			End If
			If Not IsDBNull(rdr("promotionrecom")) Then
				' The stored recommendation is matched on PromotionVal, and the combo is then
				' selected by the description text, not by index.
				Dim thispromrecom As PromRecomClass = promRecomArray.Find(Function(promrecom) promrecom.PromotionVal = CStr(rdr("promotionrecom")))
				If IsNothing(thispromrecom) OrElse thispromrecom.PromotionDn Is Nothing Then
					' A missing match, or a match without a description, clears the selection, as
					' does a null column in the Else branch below.
					NF_Chief.coCIndPromRecom.SelectedIndex = -1
				Else
					NF_Chief.coCIndPromRecom.SelectedItem = thispromrecom.PromotionDn
				End If
			Else
				NF_Chief.coCIndPromRecom.SelectedIndex = -1
			End If

			' Both statement flags are read directly, so each checkbox mirrors its own column
			' independently of the other.
			NF_Chief.cbCStatementYes.Checked = rdr("statementyes")
			NF_Chief.cbCStatementNo.Checked = rdr("statementno")
			If Not IsDBNull(rdr("rsinfo")) AndAlso Len(Trim(CStr(rdr("rsinfo")))) > 0 Then
				NF_Chief.tbCRSInfo.Text = rdr("rsinfo")

				' The reviewing senior info is split by GetNameField into last name, initials,
				' grade, command and UIC; all of these boxes are skipped when the column is null
				' or blank.
				NF_Chief.tbCRRSLastName.Text = GetNameField("RRSLastName", rdr("rsinfo"))
				NF_Chief.tbCRRSFI.Text = GetNameField("FI", rdr("rsinfo"))
				NF_Chief.tbCRRSMI.Text = GetNameField("MI", rdr("rsinfo"))
				NF_Chief.coCRRSGrade.SelectedItem = GetNameField("Grade", rdr("rsinfo"))
				NF_Chief.tbCRRSCommand.Text = GetNameField("Command", rdr("rsinfo"))
				NF_Chief.tbCRRSUIC.Text = GetNameField("UIC", rdr("rsinfo"))
			End If
			' The lookup uses the rate text set earlier from the row, so when the rate column was
			' null the box's previous text is used instead.
			Dim sessionRate As String = NF_Chief.tbCRate.Text
			Dim sessionGrade As New RankRateClass

			sessionGrade = rankRateArray.Find(Function(rankRate) rankRate.RankRate = sessionRate)

			If Not sessionGrade Is Nothing Then
				' When no entry matches the rate, the member grade box keeps its previous text.
				NF_Chief.tbCMbrGrade.Text = sessionGrade.Grade
			End If
			' This must run after both the member grade and the parent text are set, since the
			' ranking is computed from those two values.
			NF_Chief.tbCSummaryRankOf.Text = ChiefSummaryRankingofBlock42(NF_Chief.tbCMbrGrade.Text, NF_Chief.tbCParent.Text).ToString
			' Each reporting senior address and contact field is copied only when its column is
			' not null; null columns leave the control as it was.
			If Not IsDBNull(rdr("rsAddress1")) Then
				NF_Chief.tbCRSAddress1.Text = rdr("rsAddress1")
			End If
			If Not IsDBNull(rdr("rsAddress2")) Then
				NF_Chief.tbCRSAddress2.Text = rdr("rsAddress2")
			End If
			If Not IsDBNull(rdr("rsCity")) Then
				NF_Chief.tbCRSCity.Text = rdr("rsCity")
			End If
			If Not IsDBNull(rdr("rsState")) Then
				NF_Chief.coCRSState.Text = rdr("rsState")
			End If
			If Not IsDBNull(rdr("rsZipcd")) Then
				NF_Chief.mbCRSZipCd.Text = rdr("rsZipcd")
			End If
			If Not IsDBNull(rdr("rsPhone")) Then
				NF_Chief.mbCRSPhone.Text = rdr("rsPhone")
			End If
			If Not IsDBNull(rdr("rsDSN")) Then
				NF_Chief.mbCRSDSN.Text = rdr("rsDSN")
			End If
			If Not IsDBNull(rdr("rsAddress")) Then
				NF_Chief.tbCRSAddress.Text = rdr("rsAddress")
			End If
		End If
		' The reader is closed here, before the Finally block closes the connection.
		rdr.Close()

		Finally
		' Close and Dispose run on both the normal and the exception path.
		cnnOLEDB.Close()
		cnnOLEDB.Dispose()
		End Try
	End Sub

End Module
