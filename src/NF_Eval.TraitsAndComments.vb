' Handles user edits on the traits, comments and recommendation part of the NF_Eval form, and is
' one part of that class. Every handler sets the shared DataHasChanged flag. Each trait row is a
' set of six check boxes (NOB and ranks 1-5) kept mutually exclusive by its Click handlers, and
' each click refreshes tbEIndTraitAvg through CalculationFunctions.CalcEvalIndTrait. Short text
' fields are trimmed and uppercased on Leave. Multi-line blocks are cut to a fixed number of
' displayed lines on Leave using the Win32 edit-control messages, and a warning label shows while
' the text is over the limit. The Block 16 NOB box, after confirmation, pushes NOB or blanks
' across the trait, recommendation, summary and retention controls, and the promotion boxes fill
' the summary counts from NF_Main's promotion text boxes.
Option Strict Off
Option Explicit On

Partial Public Class NF_Eval
	Inherits System.Windows.Forms.Form

	'Block 16 - NOB
	Private Sub CbENOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbENOB.Click
		' Holds the answer from the confirmation dialog; both branches use it to decide whether to
		' apply the cascade or undo the user's click.
		Dim eventReturn As MsgBoxResult
		DataHasChanged = True
		' Click is raised after the check box has already toggled, so Checked here is the new
		' state: True means the user has just marked NOB, and False means the user has just
		' cleared it.
		If cbENOB.Checked = True Then
			' OkCancel dialog. Any answer other than Ok, including closing the box, takes the Else
			' branch, which reverts the click.
			eventReturn = MsgBox("By marking Blk 16/Blk 45 (NOB), will force Blks 33-39 (all traits) to be marked NOB and Blk 41 (Career Recommendations), Blk 46 (Summary), and Blk 47 (Retention Recommendation) to be blanked. Is this ok?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Block 16 - NOB")
			If eventReturn = MsgBoxResult.Ok Then
				' Setting Checked or CheckState in code does not raise Click, so none of the
				' per-row handlers below run during this cascade. Each of the seven trait rows is
				' therefore set by hand: NOB on and ranks 1-5 off.
				cbEProfNOB.Checked = True
				cbEProf1.Checked = False
				cbEProf2.Checked = False
				cbEProf3.Checked = False
				cbEProf4.Checked = False
				cbEProf5.Checked = False
				cbEQualNOB.Checked = True
				cbEQual1.Checked = False
				cbEQual2.Checked = False
				cbEQual3.Checked = False
				cbEQual4.Checked = False
				cbEQual5.Checked = False
				cbEEONOB.Checked = True
				cbEEO1.Checked = False
				cbEEO2.Checked = False
				cbEEO3.Checked = False
				cbEEO4.Checked = False
				cbEEO5.Checked = False
				cbEMilNOB.Checked = True
				cbEMil1.Checked = False
				cbEMil2.Checked = False
				cbEMil3.Checked = False
				cbEMil4.Checked = False
				cbEMil5.Checked = False
				cbEPANOB.Checked = True
				cbEPA1.Checked = False
				cbEPA2.Checked = False
				cbEPA3.Checked = False
				cbEPA4.Checked = False
				cbEPA5.Checked = False
				cbETeamNOB.Checked = True
				cbETeam1.Checked = False
				cbETeam2.Checked = False
				cbETeam3.Checked = False
				cbETeam4.Checked = False
				cbETeam5.Checked = False
				cbELeadNOB.Checked = True
				cbELead1.Checked = False
				cbELead2.Checked = False
				cbELead3.Checked = False
				cbELead4.Checked = False
				cbELead5.Checked = False
				' The promotion row gets the same treatment: NOB on and the other five choices
				' off. The summary counts below are zeroed to match what CbEPromRecNOB_Click
				' writes when its NOB box is checked, without calling that handler.
				cbEPromRecNOB.CheckState = System.Windows.Forms.CheckState.Checked
				cbEPromRecSP.CheckState = System.Windows.Forms.CheckState.Unchecked
				cbEPromRecProg.CheckState = System.Windows.Forms.CheckState.Unchecked
				cbEPromRecProm.CheckState = System.Windows.Forms.CheckState.Unchecked
				cbEPromRecMP.CheckState = System.Windows.Forms.CheckState.Unchecked
				cbEPromRecEP.CheckState = System.Windows.Forms.CheckState.Unchecked
				tbERecommendA.Text = ""
				tbERecommendB.Text = ""
				tbESummarySP.Text = "0"
				tbESummaryProg.Text = "0"
				tbESummaryProm.Text = "0"
				tbESummaryMP.Text = "0"
				tbESummaryEP.Text = "0"
				' Clearing both retention boxes leaves neither answer selected.
				cbERetentionNo.Checked = False
				cbERetentionYes.Checked = False
				' The average is recomputed only after every trait row has been set to NOB, so it
				' reflects the final marks.
				tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
			Else
				' Cancel undoes the click's toggle so the box shows unchecked again. No other
				' control is touched, and focus returns to the box.
				cbENOB.Checked = False
				cbENOB.Focus()
			End If
		Else
			DataHasChanged = True
			' On Cancel, the box is checked again and the trait marks are left as they were.
			eventReturn = MsgBox("Unmarking Blk 16/Blk 42 (NOB), will force Blks 33-39 (all traits) to be unmarked, and  Individual Trait Average to be blanked. Is this ok?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Block 16 - NOB")
			If eventReturn = MsgBoxResult.Ok Then
				' Only the NOB boxes are cleared and the rank boxes 1-5 are left alone, so a row
				' the user has since rated keeps its rank, and a row still on NOB ends with no
				' mark.
				cbEProfNOB.Checked = False
				cbEQualNOB.Checked = False
				cbEEONOB.Checked = False
				cbEMilNOB.Checked = False
				cbEPANOB.Checked = False
				cbETeamNOB.Checked = False
				cbELeadNOB.Checked = False
				cbEPromRecNOB.CheckState = System.Windows.Forms.CheckState.Unchecked
				' Both averages are blanked rather than recomputed, and they stay blank until a
				' later trait click calls CalcEvalIndTrait again.
				tbEIndTraitAvg.Text = ""
				tbESumGrpAvg.Text = ""
				' Reasserts the unchecked state the click already produced, then returns focus to
				' the box.
				cbENOB.Checked = False
				cbENOB.Focus()
			Else
				cbENOB.Checked = True
				cbENOB.Focus()
			End If
		End If
	End Sub

	''' <summary>
	''' VB Trim strips only leading and trailing spaces, and UCase uppercases the rest. Assigning
	''' Text raises TextChanged only when the value actually differs, so normalizing already-clean
	''' text does not set DataHasChanged.
	''' </summary>
	Private Sub TbEPhysicalReadiness_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEPhysicalReadiness.Leave
		tbEPhysicalReadiness.Text = UCase(Trim(tbEPhysicalReadiness.Text))
	End Sub

	''' <summary>
	''' Any edit, including the normalization done on Leave, sets the shared DataHasChanged flag.
	''' </summary>
	Private Sub TbEPhysicalReadiness_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEPhysicalReadiness.TextChanged
		DataHasChanged = True
	End Sub

	''' <summary>
	''' Same trim-and-uppercase on Leave as tbEPhysicalReadiness. The paired TextChanged handler
	''' only sets DataHasChanged.
	''' </summary>
	Private Sub TbEReportingSenior_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEReportingSenior.Leave
		tbEReportingSenior.Text = UCase(Trim(tbEReportingSenior.Text))
	End Sub

	Private Sub TbEReportingSenior_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEReportingSenior.TextChanged
		DataHasChanged = True
	End Sub

	''' <summary>
	''' Same normalization pattern, which is repeated for designation, title, UIC, primary duty,
	''' counseler and rater below.
	''' </summary>
	Private Sub TbERSGrade_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSGrade.Leave
		tbERSGrade.Text = UCase(Trim(tbERSGrade.Text))
	End Sub

	Private Sub TbERSGrade_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSGrade.TextChanged
		DataHasChanged = True
	End Sub

	Private Sub TbERSDesig_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSDesig.Leave
		tbERSDesig.Text = UCase(Trim(tbERSDesig.Text))
	End Sub

	Private Sub TbERSDesig_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSDesig.TextChanged
		DataHasChanged = True
	End Sub

	Private Sub TbERSTitle_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSTitle.Leave
		tbERSTitle.Text = UCase(Trim(tbERSTitle.Text))
	End Sub

	Private Sub TbERSTitle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSTitle.TextChanged
		DataHasChanged = True
	End Sub

	Private Sub TbERSUIC_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSUIC.Leave
		tbERSUIC.Text = UCase(Trim(tbERSUIC.Text))
	End Sub

	Private Sub TbERSUIC_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERSUIC.TextChanged
		DataHasChanged = True
	End Sub

	'Line limit section - called from Leave event.

	'Block 28 - Significant Achievements and Performance
	Private Sub TbEAchievements_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEAchievements.Leave
		' The maximum number of displayed lines kept in Block 28.
		Dim intLineLimit As Integer = 3
		Dim numofchars As Integer = 0, i As Long = 0, j As Integer = 0
		numofchars = Len(tbEAchievements.Text)
		' EM_GETLINECOUNT counts lines as the edit control lays them out, including lines created
		' by word wrap, so the limit applies to visible lines. An empty box counts as one line.
		i = SendMessage(tbEAchievements.Handle, EM_GETLINECOUNT, 0, 0)
		If i > intLineLimit Then
			' EM_LINEINDEX takes a zero-based line number and returns the character offset where
			' that line starts. Passing the limit (3) therefore points at the first character of
			' the fourth line, which is where the excess begins.
			j = SendMessage(tbEAchievements.Handle, EM_LINEINDEX, intLineLimit, 0)
			' EM_LINEINDEX returns -1 when the line does not exist, and this guard skips the cut
			' in that case.
			If j > 0 Then
				' Worked example: five lines of "abc" joined by CRLF make 23 characters, with
				' lines starting at 0, 5, 10, 15 and 20. j is 15, so characters 15-22 (length 8)
				' are deleted, leaving three lines plus the line break after the third.
				tbEAchievements.SelectionStart = j
				tbEAchievements.SelectionLength = numofchars - j
				' Assigning Nothing to SelectedText replaces the selection with an empty string,
				' deleting it. This raises TextChanged, which recounts the lines.
				tbEAchievements.SelectedText = Nothing
			End If
		End If
		' The warning is hidden once the text has been cut back to the limit.
		lblBlock28.Visible = False
	End Sub

	Private Sub TbEAchievements_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEAchievements.TextChanged
		Dim i As Long = 0
		DataHasChanged = True
		' The line count is checked on every change. lblBlock28 shows while the text is over three
		' lines, but nothing is removed until Leave.
		i = SendMessage(tbEAchievements.Handle, EM_GETLINECOUNT, 0, 0)
		If i > 3 Then
			lblBlock28.Visible = True
		Else
			lblBlock28.Visible = False
		End If
	End Sub

	Private Sub TbEPrimaryDuty_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEPrimaryDuty.Leave
		tbEPrimaryDuty.Text = UCase(Trim(tbEPrimaryDuty.Text))
	End Sub

	Private Sub TbEPrimaryDuty_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEPrimaryDuty.TextChanged
		DataHasChanged = True
	End Sub

	Private Sub TbEDuties_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEDuties.Enter
		' Trim first removes the padding added on the previous Enter, so the 21 leading spaces
		' never pile up. For example, "ABC" becomes 21 spaces followed by "ABC", 24 characters in
		' all.
		tbEDuties.Text = Space(21) & Trim(tbEDuties.Text)
		' Offset 20 puts the caret between the twentieth and twenty-first leading spaces, not
		' after the padding.
		tbEDuties.SelectionStart = 20
	End Sub

	Private Sub TbEDuties_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEDuties.Leave
		' Four displayed lines. Leave does not trim the 21-space padding, so it counts toward the
		' width of the first line when wrapping.
		Dim intLineLimit As Integer = 4
		Dim numofchars As Integer = 0, i As Long = 0, j As Integer = 0
		numofchars = Len(tbEDuties.Text)
		i = SendMessage(tbEDuties.Handle, EM_GETLINECOUNT, 0, 0)
		If i > intLineLimit Then
			j = SendMessage(tbEDuties.Handle, EM_LINEINDEX, intLineLimit, 0)
			If j > 0 Then
				tbEDuties.SelectionStart = j
				tbEDuties.SelectionLength = numofchars - j
				tbEDuties.SelectedText = Nothing
			End If
		End If
		' The warning is hidden after the cut, as in Block 28.
		lblBlock29.Visible = False
	End Sub

	Private Sub TbEDuties_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEDuties.TextChanged
		Dim i As Long = 0
		DataHasChanged = True
		i = SendMessage(tbEDuties.Handle, EM_GETLINECOUNT, 0, 0)
		' The label shows while the text is over four lines. The same limit of 4 is written
		' separately in TbEDuties_Leave, so both places must change together.
		If i > 4 Then
			lblBlock29.Visible = True
		Else
			lblBlock29.Visible = False
		End If
	End Sub

	Private Sub TbECounseler_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbECounseler.Leave
		tbECounseler.Text = UCase(Trim(tbECounseler.Text))
	End Sub

	Private Sub TbECounseler_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbECounseler.TextChanged
		DataHasChanged = True
	End Sub

	'Block 33 - Professional Qualities
	Private Sub CbEProfNOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEProfNOB.Click
		' Each trait row acts like a radio group: a click on any of its six boxes clears the other
		' five. Because the toggle happens before Click, clicking a box that was already checked
		' unchecks it, which leaves the row with no mark. Clearing boxes in code raises no Click,
		' so the handlers never chain.
		DataHasChanged = True
		cbEProf1.Checked = False
		cbEProf2.Checked = False
		cbEProf3.Checked = False
		cbEProf4.Checked = False
		cbEProf5.Checked = False
		' The average is refreshed after the row has settled, and every trait click does this.
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEProf1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEProf1.Click
		DataHasChanged = True
		' Rank 1 clears NOB and the other four ranks. Each of the rank 2-5 handlers below clears
		' every box in its row except itself.
		cbEProfNOB.Checked = False
		cbEProf2.Checked = False
		cbEProf3.Checked = False
		cbEProf4.Checked = False
		cbEProf5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEProf2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEProf2.Click
		DataHasChanged = True
		cbEProfNOB.Checked = False
		cbEProf1.Checked = False
		cbEProf3.Checked = False
		cbEProf4.Checked = False
		cbEProf5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEProf3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEProf3.Click
		DataHasChanged = True
		cbEProfNOB.Checked = False
		cbEProf1.Checked = False
		cbEProf2.Checked = False
		cbEProf4.Checked = False
		cbEProf5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEProf4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEProf4.Click
		DataHasChanged = True
		cbEProfNOB.Checked = False
		cbEProf1.Checked = False
		cbEProf2.Checked = False
		cbEProf3.Checked = False
		cbEProf5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEProf5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEProf5.Click
		DataHasChanged = True
		cbEProfNOB.Checked = False
		cbEProf1.Checked = False
		cbEProf2.Checked = False
		cbEProf3.Checked = False
		cbEProf4.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	'Block 34 - Quality of Work
	Private Sub CbEQualNOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEQualNOB.Click
		' Same six-box rule as Block 33, applied to the Quality of Work row.
		DataHasChanged = True
		cbEQual1.Checked = False
		cbEQual2.Checked = False
		cbEQual3.Checked = False
		cbEQual4.Checked = False
		cbEQual5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEQual1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEQual1.Click
		DataHasChanged = True
		' A rank click clears NOB too, so a row left on NOB by the Block 16 cascade switches to a
		' rank as soon as one is clicked.
		cbEQualNOB.Checked = False
		cbEQual2.Checked = False
		cbEQual3.Checked = False
		cbEQual4.Checked = False
		cbEQual5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEQual2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEQual2.Click
		DataHasChanged = True
		cbEQualNOB.Checked = False
		cbEQual1.Checked = False
		cbEQual3.Checked = False
		cbEQual4.Checked = False
		cbEQual5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEQual3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEQual3.Click
		DataHasChanged = True
		cbEQualNOB.Checked = False
		cbEQual1.Checked = False
		cbEQual2.Checked = False
		cbEQual4.Checked = False
		cbEQual5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEQual4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEQual4.Click
		DataHasChanged = True
		cbEQualNOB.Checked = False
		cbEQual1.Checked = False
		cbEQual2.Checked = False
		cbEQual3.Checked = False
		cbEQual5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEQual5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEQual5.Click
		DataHasChanged = True
		cbEQualNOB.Checked = False
		cbEQual1.Checked = False
		cbEQual2.Checked = False
		cbEQual3.Checked = False
		cbEQual4.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	'Block 35 - Leadership/Equal Opportunity
	Private Sub CbEEONOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEEONOB.Click
		' The Block 35 row follows the same exclusivity and average refresh as the rows above.
		DataHasChanged = True
		cbEEO1.Checked = False
		cbEEO2.Checked = False
		cbEEO3.Checked = False
		cbEEO4.Checked = False
		cbEEO5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEEO1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEEO1.Click
		DataHasChanged = True
		cbEEONOB.Checked = False
		cbEEO2.Checked = False
		cbEEO3.Checked = False
		cbEEO4.Checked = False
		cbEEO5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEEO2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEEO2.Click
		DataHasChanged = True
		cbEEONOB.Checked = False
		cbEEO1.Checked = False
		cbEEO3.Checked = False
		cbEEO4.Checked = False
		cbEEO5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEEO3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEEO3.Click
		DataHasChanged = True
		cbEEONOB.Checked = False
		cbEEO1.Checked = False
		cbEEO2.Checked = False
		cbEEO4.Checked = False
		cbEEO5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEEO4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEEO4.Click
		DataHasChanged = True
		cbEEONOB.Checked = False
		cbEEO1.Checked = False
		cbEEO2.Checked = False
		cbEEO3.Checked = False
		cbEEO5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEEO5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEEO5.Click
		DataHasChanged = True
		cbEEONOB.Checked = False
		cbEEO1.Checked = False
		cbEEO2.Checked = False
		cbEEO3.Checked = False
		cbEEO4.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	'Block 36 - Military Behavior
	Private Sub CbEMilNOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEMilNOB.Click
		' Same rule for Block 36. Each handler lists its five siblings explicitly, so adding or
		' renaming a box means editing every handler in the row.
		DataHasChanged = True
		cbEMil1.Checked = False
		cbEMil2.Checked = False
		cbEMil3.Checked = False
		cbEMil4.Checked = False
		cbEMil5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEMil1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEMil1.Click
		DataHasChanged = True
		cbEMilNOB.Checked = False
		cbEMil2.Checked = False
		cbEMil3.Checked = False
		cbEMil4.Checked = False
		cbEMil5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEMil2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEMil2.Click
		DataHasChanged = True
		cbEMilNOB.Checked = False
		cbEMil1.Checked = False
		cbEMil3.Checked = False
		cbEMil4.Checked = False
		cbEMil5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEMil3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEMil3.Click
		DataHasChanged = True
		cbEMilNOB.Checked = False
		cbEMil1.Checked = False
		cbEMil2.Checked = False
		cbEMil4.Checked = False
		cbEMil5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEMil4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEMil4.Click
		DataHasChanged = True
		cbEMilNOB.Checked = False
		cbEMil1.Checked = False
		cbEMil2.Checked = False
		cbEMil3.Checked = False
		cbEMil5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEMil5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEMil5.Click
		DataHasChanged = True
		cbEMilNOB.Checked = False
		cbEMil1.Checked = False
		cbEMil2.Checked = False
		cbEMil3.Checked = False
		cbEMil4.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	'Block 37 - Personal Accountability
	Private Sub CbEPANOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPANOB.Click
		' Same rule for Block 37.
		DataHasChanged = True
		cbEPA1.Checked = False
		cbEPA2.Checked = False
		cbEPA3.Checked = False
		cbEPA4.Checked = False
		cbEPA5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEPA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPA1.Click
		DataHasChanged = True
		cbEPANOB.Checked = False
		cbEPA2.Checked = False
		cbEPA3.Checked = False
		cbEPA4.Checked = False
		cbEPA5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEPA2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPA2.Click
		DataHasChanged = True
		cbEPANOB.Checked = False
		cbEPA1.Checked = False
		cbEPA3.Checked = False
		cbEPA4.Checked = False
		cbEPA5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEPA3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPA3.Click
		DataHasChanged = True
		cbEPANOB.Checked = False
		cbEPA1.Checked = False
		cbEPA2.Checked = False
		cbEPA4.Checked = False
		cbEPA5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEPA4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPA4.Click
		DataHasChanged = True
		cbEPANOB.Checked = False
		cbEPA1.Checked = False
		cbEPA2.Checked = False
		cbEPA3.Checked = False
		cbEPA5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbEPA5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPA5.Click
		DataHasChanged = True
		cbEPANOB.Checked = False
		cbEPA1.Checked = False
		cbEPA2.Checked = False
		cbEPA3.Checked = False
		cbEPA4.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	'Block 38 - Teamwork
	Private Sub CbETeamNOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbETeamNOB.Click
		' Same rule for Block 38.
		DataHasChanged = True
		cbETeam1.Checked = False
		cbETeam2.Checked = False
		cbETeam3.Checked = False
		cbETeam4.Checked = False
		cbETeam5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbETeam1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbETeam1.Click
		DataHasChanged = True
		cbETeamNOB.Checked = False
		cbETeam2.Checked = False
		cbETeam3.Checked = False
		cbETeam4.Checked = False
		cbETeam5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbETeam2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbETeam2.Click
		DataHasChanged = True
		cbETeamNOB.Checked = False
		cbETeam1.Checked = False
		cbETeam3.Checked = False
		cbETeam4.Checked = False
		cbETeam5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbETeam3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbETeam3.Click
		DataHasChanged = True
		cbETeamNOB.Checked = False
		cbETeam1.Checked = False
		cbETeam2.Checked = False
		cbETeam4.Checked = False
		cbETeam5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbETeam4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbETeam4.Click
		DataHasChanged = True
		cbETeamNOB.Checked = False
		cbETeam1.Checked = False
		cbETeam2.Checked = False
		cbETeam3.Checked = False
		cbETeam5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbETeam5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbETeam5.Click
		DataHasChanged = True
		cbETeamNOB.Checked = False
		cbETeam1.Checked = False
		cbETeam2.Checked = False
		cbETeam3.Checked = False
		cbETeam4.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	'Block 39 - Leadership (E or F) or Officership (E or F)
	Private Sub CbELeadNOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbELeadNOB.Click
		' Same rule for Block 39, the last of the seven rows that the Block 16 cascade sets to
		' NOB.
		DataHasChanged = True
		cbELead1.Checked = False
		cbELead2.Checked = False
		cbELead3.Checked = False
		cbELead4.Checked = False
		cbELead5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbELead1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbELead1.Click
		DataHasChanged = True
		cbELeadNOB.Checked = False
		cbELead2.Checked = False
		cbELead3.Checked = False
		cbELead4.Checked = False
		cbELead5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbELead2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbELead2.Click
		DataHasChanged = True
		cbELeadNOB.Checked = False
		cbELead1.Checked = False
		cbELead3.Checked = False
		cbELead4.Checked = False
		cbELead5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbELead3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbELead3.Click
		DataHasChanged = True
		cbELeadNOB.Checked = False
		cbELead1.Checked = False
		cbELead2.Checked = False
		cbELead4.Checked = False
		cbELead5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbELead4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbELead4.Click
		DataHasChanged = True
		cbELeadNOB.Checked = False
		cbELead1.Checked = False
		cbELead2.Checked = False
		cbELead3.Checked = False
		cbELead5.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	Private Sub CbELead5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbELead5.Click
		DataHasChanged = True
		cbELeadNOB.Checked = False
		cbELead1.Checked = False
		cbELead2.Checked = False
		cbELead3.Checked = False
		cbELead4.Checked = False
		tbEIndTraitAvg.Text = CalculationFunctions.CalcEvalIndTrait
	End Sub

	'Block 41 - Career Recommendations and Comments
	Private Sub TbERecommendA_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERecommendA.Leave
		' Two displayed lines are kept in each of the two Block 41 boxes. Unlike Blocks 28, 29 and
		' 43, no warning label is involved.
		Dim intLineLimit As Integer = 2
		Dim numofchars As Integer = 0, i As Long = 0, j As Integer = 0
		numofchars = Len(tbERecommendA.Text)
		i = SendMessage(tbERecommendA.Handle, EM_GETLINECOUNT, 0, 0)
		If i > intLineLimit Then
			' Passing 2 gives the offset where the third line starts, so everything from there on
			' is removed.
			j = SendMessage(tbERecommendA.Handle, EM_LINEINDEX, intLineLimit, 0)
			If j > 0 Then
				tbERecommendA.SelectionStart = j
				tbERecommendA.SelectionLength = numofchars - j
				tbERecommendA.SelectedText = Nothing
			End If
		End If
		' Normalization runs after the cut. Trim removes spaces only, so a line break left at the
		' end of the cut text stays.
		tbERecommendA.Text = UCase(Trim(tbERecommendA.Text))
	End Sub

	Private Sub TbERecommendA_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERecommendA.TextChanged
		DataHasChanged = True
	End Sub

	Private Sub TbERecommendB_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERecommendB.Leave
		' Same two-line cut followed by trim and uppercase as tbERecommendA.
		Dim intLineLimit As Integer = 2
		Dim numofchars As Integer = 0, i As Long = 0, j As Integer = 0
		numofchars = Len(tbERecommendB.Text)
		i = SendMessage(tbERecommendB.Handle, EM_GETLINECOUNT, 0, 0)
		If i > intLineLimit Then
			j = SendMessage(tbERecommendB.Handle, EM_LINEINDEX, intLineLimit, 0)
			If j > 0 Then
				tbERecommendB.SelectionStart = j
				tbERecommendB.SelectionLength = numofchars - j
				tbERecommendB.SelectedText = Nothing
			End If
		End If
		tbERecommendB.Text = UCase(Trim(tbERecommendB.Text))
	End Sub

	Private Sub TbERecommendB_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERecommendB.TextChanged
		DataHasChanged = True
	End Sub

	'Block 42 - Rater
	Private Sub TbERater_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERater.Leave
		tbERater.Text = UCase(Trim(tbERater.Text))
	End Sub

	Private Sub TbERater_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbERater.TextChanged
		DataHasChanged = True
	End Sub

	'Block 43 - Commments
	Private Sub TbEComments_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEComments.Leave
		' Eighteen displayed lines are kept for Block 43.
		Dim intLineLimit As Integer = 18
		Dim numofchars As Integer = 0, i As Long = 0, j As Integer = 0
		numofchars = Len(tbEComments.Text)
		i = SendMessage(tbEComments.Handle, EM_GETLINECOUNT, 0, 0)
		If i > intLineLimit Then
			j = SendMessage(tbEComments.Handle, EM_LINEINDEX, intLineLimit, 0)
			If j > 0 Then
				tbEComments.SelectionStart = j
				tbEComments.SelectionLength = numofchars - j
				tbEComments.SelectedText = Nothing
			End If
		End If
		lblBlock43.Visible = False
	End Sub

	Private Sub TbEComments_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tbEComments.TextChanged
		' The same limit of 18 appears here and in TbEComments_Leave, so both must change
		' together.
		Dim intLineLimit As Integer = 18, i As Long = 0, bolaction As Boolean = False
		DataHasChanged = True
		i = SendMessage(tbEComments.Handle, EM_GETLINECOUNT, 0, 0)
		' The visibility is computed as a Boolean and written only when it differs from the
		' label's current state, which avoids setting the property on every keystroke.
		bolaction = (i > intLineLimit)
		If (lblBlock43.Visible <> bolaction) Then lblBlock43.Visible = bolaction
	End Sub

	'Block 45 - Promotion Recommendation
	Private Sub CbEPromRecNOB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPromRecNOB.Click
		DataHasChanged = True
		' When checked, the five promotion choices are cleared and all summary counts read "0".
		' When unchecked, each summary count is reloaded from NF_Main.
		If cbEPromRecNOB.Checked = True Then
			cbEPromRecSP.Checked = False
			cbEPromRecProg.Checked = False
			cbEPromRecProm.Checked = False
			cbEPromRecMP.Checked = False
			cbEPromRecEP.Checked = False
			tbESummarySP.Text = "0"
			tbESummaryProg.Text = "0"
			tbESummaryProm.Text = "0"
			tbESummaryMP.Text = "0"
			tbESummaryEP.Text = "0"
		Else
			' The mapping is SP to tbPromSP, Prog to tbPromPG, Prom to tbPromPM, MP to tbPromMP,
			' and EP to tbPromEP.
			tbESummarySP.Text = NF_Main.tbPromSP.Text
			tbESummaryProg.Text = NF_Main.tbPromPG.Text
			tbESummaryProm.Text = NF_Main.tbPromPM.Text
			tbESummaryMP.Text = NF_Main.tbPromMP.Text
			tbESummaryEP.Text = NF_Main.tbPromEP.Text
		End If
	End Sub

	Private Sub CbEPromRecSP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbEPromRecSP.Click
		DataHasChanged = True
		' The other five boxes, including NOB, are cleared whether SP ended up checked or
		' unchecked.
		cbEPromRecNOB.Checked = False
		cbEPromRecProg.Checked = False
		cbEPromRecProm.Checked = False
		cbEPromRecMP.Checked = False
		cbEPromRecEP.Checked = False
		' Checked is already the post-click state, as with all Click handlers here.
		If cbEPromRecSP.Checked = True Then
			' When checked, the SP summary shows NF_Main's SP count plus one, so "4" becomes "5".
			' CInt needs that text to convert to an integer, or it throws.
			tbESummarySP.Text = CStr(CInt(NF_Main.tbPromSP.Text) + 1)
		Else
			' When unchecked, the SP summary shows NF_Main's SP count unchanged.
			tbESummarySP.Text = NF_Main.tbPromSP.Text
		End If
		' The other four summaries are reloaded from NF_Main on every click, so whatever an
		' earlier click left in them, including the NOB zeros, is replaced by the base counts.
		tbESummaryProg.Text = NF_Main.tbPromPG.Text
		tbESummaryProm.Text = NF_Main.tbPromPM.Text
		tbESummaryMP.Text = NF_Main.tbPromMP.Text
		tbESummaryEP.Text = NF_Main.tbPromEP.Text
	End Sub
End Class
