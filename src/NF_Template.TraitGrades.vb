' Keeps each group of grade check boxes on the form down to a single choice, and tidies typed text
' and date display. Each group is a NOB box plus boxes numbered 1 to 5, and each Click handler
' clears the other boxes of its own group. After any click a group therefore holds at most one
' checked box, and no group's handlers touch another group's boxes. Most text boxes and the billet
' subcategory combo rewrite their text in uppercase when focus leaves them, and all but one also
' trim it. Three date pickers switch to a compact year-month-day custom format when their value
' changes, and the handlers share no state beyond the controls themselves.
Partial Public Class NF_Template
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click fires after the check box has already toggled its own Checked state, so the handler
    ''' leaves cbTPROF2 alone and only clears the NOB box and the other numbered boxes. If cbTPROF4
    ''' was checked and the user clicks cbTPROF2, cbTPROF2 turns on and cbTPROF4 is cleared here,
    ''' leaving one box checked. Clicking cbTPROF2 a second time turns it off and still clears the
    ''' rest, so the group ends with nothing checked.
    ''' </summary>
    Private Sub CbTPROF2_Click(sender As Object, e As EventArgs) Handles cbTPROF2.Click
        cbTPROFNOB.Checked = False
        cbTPROF1.Checked = False
        cbTPROF3.Checked = False
        cbTPROF4.Checked = False
        cbTPROF5.Checked = False
    End Sub

    ''' <summary>
    ''' Setting Checked in code raises CheckedChanged but not Click, so these assignments never
    ''' start the sibling Click handlers. There is no chain of handlers and no recursion.
    ''' </summary>
    Private Sub CbTPROF3_Click(sender As Object, e As EventArgs) Handles cbTPROF3.Click
        cbTPROFNOB.Checked = False
        cbTPROF1.Checked = False
        cbTPROF2.Checked = False
        cbTPROF4.Checked = False
        cbTPROF5.Checked = False
    End Sub

    ''' <summary>
    ''' To add a box to this group, add a clearing line for it to every existing handler in the
    ''' group. Also add a new handler for it that clears all the others, or the box can end up
    ''' checked alongside another.
    ''' </summary>
    Private Sub CbTProf4_Click(sender As Object, e As EventArgs) Handles cbTPROF4.Click
        cbTPROFNOB.Checked = False
        cbTPROF1.Checked = False
        cbTPROF2.Checked = False
        cbTPROF3.Checked = False
        cbTPROF5.Checked = False
    End Sub

    ''' <summary>
    ''' Follows the same rule for the top numbered box: everything else in its group, including NOB,
    ''' is cleared.
    ''' </summary>
    Private Sub CbTProf5_Click(sender As Object, e As EventArgs) Handles cbTPROF5.Click
        cbTPROFNOB.Checked = False
        cbTPROF1.Checked = False
        cbTPROF2.Checked = False
        cbTPROF3.Checked = False
        cbTPROF4.Checked = False
    End Sub

    ''' <summary>
    ''' The NOB handler clears all five numbered boxes, and each numbered handler clears NOB. So
    ''' after a click, NOB and a numeric grade are never checked together in this group. Clicking
    ''' NOB while it is already checked turns it off and leaves the whole group empty.
    ''' </summary>
    Private Sub CbTQualNOB_Click(sender As Object, e As EventArgs) Handles cbTQUALNOB.Click
        cbTQUAL1.Checked = False
        cbTQual2.Checked = False
        cbTQual3.Checked = False
        cbTQual4.Checked = False
        cbTQual5.Checked = False
    End Sub

    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so cbTQUALNOB, cbTQUAL1 and cbTQual2 name the
    ''' same controls however they are capitalised in these handlers.
    ''' </summary>
    Private Sub CbTQual1_Click(sender As Object, e As EventArgs) Handles cbTQUAL1.Click
        cbTQUALNOB.Checked = False
        cbTQual2.Checked = False
        cbTQual3.Checked = False
        cbTQual4.Checked = False
        cbTQual5.Checked = False
    End Sub

    ''' <summary>
    ''' Clears the five other boxes of the group and relies on the click itself to have checked
    ''' cbTQual2.
    ''' </summary>
    Private Sub CbTQual2_Click(sender As Object, e As EventArgs) Handles cbTQual2.Click
        cbTQUALNOB.Checked = False
        cbTQUAL1.Checked = False
        cbTQual3.Checked = False
        cbTQual4.Checked = False
        cbTQual5.Checked = False
    End Sub

    Private Sub CbTQual3_Click(sender As Object, e As EventArgs) Handles cbTQual3.Click
        cbTQUALNOB.Checked = False
        cbTQUAL1.Checked = False
        cbTQual2.Checked = False
        cbTQual4.Checked = False
        cbTQual5.Checked = False
    End Sub

    Private Sub CbTQual4_Click(sender As Object, e As EventArgs) Handles cbTQual4.Click
        cbTQUALNOB.Checked = False
        cbTQUAL1.Checked = False
        cbTQual2.Checked = False
        cbTQual3.Checked = False
        cbTQual5.Checked = False
    End Sub

    Private Sub CbTQual5_Click(sender As Object, e As EventArgs) Handles cbTQual5.Click
        cbTQUALNOB.Checked = False
        cbTQUAL1.Checked = False
        cbTQual2.Checked = False
        cbTQual3.Checked = False
        cbTQual4.Checked = False
    End Sub

    ''' <summary>
    ''' Clicking NOB in this group clears numbered boxes 1 to 5, giving the same exclusive behaviour
    ''' as the other groups.
    ''' </summary>
    Private Sub CbTEONOB_Click(sender As Object, e As EventArgs) Handles cbTEONOB.Click
        cbTEO1.Checked = False
        cbTEO2.Checked = False
        cbTEO3.Checked = False
        cbTEO4.Checked = False
        cbTEO5.Checked = False
    End Sub

    ''' <summary>
    ''' Only boxes with the same cbTEO prefix are touched, so a choice here leaves every other grade
    ''' group as it was.
    ''' </summary>
    Private Sub CbTEO1_Click(sender As Object, e As EventArgs) Handles cbTEO1.Click
        cbTEONOB.Checked = False
        cbTEO2.Checked = False
        cbTEO3.Checked = False
        cbTEO4.Checked = False
        cbTEO5.Checked = False
    End Sub

    Private Sub CbTEO2_Click(sender As Object, e As EventArgs) Handles cbTEO2.Click
        cbTEONOB.Checked = False
        cbTEO1.Checked = False
        cbTEO3.Checked = False
        cbTEO4.Checked = False
        cbTEO5.Checked = False
    End Sub

    Private Sub CbTEO3_Click(sender As Object, e As EventArgs) Handles cbTEO3.Click
        cbTEONOB.Checked = False
        cbTEO1.Checked = False
        cbTEO2.Checked = False
        cbTEO4.Checked = False
        cbTEO5.Checked = False
    End Sub

    Private Sub CbTEO4_Click(sender As Object, e As EventArgs) Handles cbTEO4.Click
        cbTEONOB.Checked = False
        cbTEO1.Checked = False
        cbTEO2.Checked = False
        cbTEO3.Checked = False
        cbTEO5.Checked = False
    End Sub

    Private Sub CbTEO5_Click(sender As Object, e As EventArgs) Handles cbTEO5.Click
        cbTEONOB.Checked = False
        cbTEO1.Checked = False
        cbTEO2.Checked = False
        cbTEO3.Checked = False
        cbTEO4.Checked = False
    End Sub

    ''' <summary>
    ''' Each grade group is handled on its own: checking a box here changes nothing in the Team,
    ''' Lead or any other group.
    ''' </summary>
    Private Sub CbTMilNOB_Click(sender As Object, e As EventArgs) Handles cbTMILNOB.Click
        cbTMIL1.Checked = False
        cbTMIL2.Checked = False
        cbTMIL3.Checked = False
        cbTMIL4.Checked = False
        cbTMIL5.Checked = False
    End Sub

    Private Sub CbTMil1_Click(sender As Object, e As EventArgs) Handles cbTMIL1.Click
        cbTMILNOB.Checked = False
        cbTMIL2.Checked = False
        cbTMIL3.Checked = False
        cbTMIL4.Checked = False
        cbTMIL5.Checked = False
    End Sub

    Private Sub CbTMil2_Click(sender As Object, e As EventArgs) Handles cbTMIL2.Click
        cbTMILNOB.Checked = False
        cbTMIL1.Checked = False
        cbTMIL3.Checked = False
        cbTMIL4.Checked = False
        cbTMIL5.Checked = False
    End Sub

    Private Sub CbTMil3_Click(sender As Object, e As EventArgs) Handles cbTMIL3.Click
        cbTMILNOB.Checked = False
        cbTMIL1.Checked = False
        cbTMIL2.Checked = False
        cbTMIL4.Checked = False
        cbTMIL5.Checked = False
    End Sub

    Private Sub CbTMil4_Click(sender As Object, e As EventArgs) Handles cbTMIL4.Click
        cbTMILNOB.Checked = False
        cbTMIL1.Checked = False
        cbTMIL2.Checked = False
        cbTMIL3.Checked = False
        cbTMIL5.Checked = False
    End Sub

    Private Sub CbTMil5_Click(sender As Object, e As EventArgs) Handles cbTMIL5.Click
        cbTMILNOB.Checked = False
        cbTMIL1.Checked = False
        cbTMIL2.Checked = False
        cbTMIL3.Checked = False
        cbTMIL4.Checked = False
    End Sub

    ''' <summary>
    ''' Every box other than the one clicked is set to False, even if it was already off. Assigning
    ''' the value a box already holds raises no change event, so the repeated clears do no harm.
    ''' </summary>
    Private Sub CbTPANOB_Click(sender As Object, e As EventArgs) Handles cbTPANOB.Click
        cbTPA1.Checked = False
        cbTPA2.Checked = False
        cbTPA3.Checked = False
        cbTPA4.Checked = False
        cbTPA5.Checked = False
    End Sub

    Private Sub CbTPA1_Click(sender As Object, e As EventArgs) Handles cbTPA1.Click
        cbTPANOB.Checked = False
        cbTPA2.Checked = False
        cbTPA3.Checked = False
        cbTPA4.Checked = False
        cbTPA5.Checked = False
    End Sub

    Private Sub CbTPA2_Click(sender As Object, e As EventArgs) Handles cbTPA2.Click
        cbTPANOB.Checked = False
        cbTPA1.Checked = False
        cbTPA3.Checked = False
        cbTPA4.Checked = False
        cbTPA5.Checked = False
    End Sub

    Private Sub CbTPA3_Click(sender As Object, e As EventArgs) Handles cbTPA3.Click
        cbTPANOB.Checked = False
        cbTPA1.Checked = False
        cbTPA2.Checked = False
        cbTPA4.Checked = False
        cbTPA5.Checked = False
    End Sub

    Private Sub CbTPA4_Click(sender As Object, e As EventArgs) Handles cbTPA4.Click
        cbTPANOB.Checked = False
        cbTPA1.Checked = False
        cbTPA2.Checked = False
        cbTPA3.Checked = False
        cbTPA5.Checked = False
    End Sub

    Private Sub CbTPA5_Click(sender As Object, e As EventArgs) Handles cbTPA5.Click
        cbTPANOB.Checked = False
        cbTPA1.Checked = False
        cbTPA2.Checked = False
        cbTPA3.Checked = False
        cbTPA4.Checked = False
    End Sub

    ''' <summary>
    ''' Clicking NOB clears all numbered boxes in this group, whichever of them was on.
    ''' </summary>
    Private Sub CbTTeamNOB_Click(sender As Object, e As EventArgs) Handles cbTTeamNOB.Click
        cbTTeam1.Checked = False
        cbTTeam2.Checked = False
        cbTTeam3.Checked = False
        cbTTeam4.Checked = False
        cbTTeam5.Checked = False
    End Sub

    Private Sub CbTTeam1_Click(sender As Object, e As EventArgs) Handles cbTTeam1.Click
        cbTTeamNOB.Checked = False
        cbTTeam2.Checked = False
        cbTTeam3.Checked = False
        cbTTeam4.Checked = False
        cbTTeam5.Checked = False
    End Sub

    Private Sub CbTTeam2_Click(sender As Object, e As EventArgs) Handles cbTTeam2.Click
        cbTTeamNOB.Checked = False
        cbTTeam1.Checked = False
        cbTTeam3.Checked = False
        cbTTeam4.Checked = False
        cbTTeam5.Checked = False
    End Sub

    Private Sub CbTTeam3_Click(sender As Object, e As EventArgs) Handles cbTTeam3.Click
        cbTTeamNOB.Checked = False
        cbTTeam1.Checked = False
        cbTTeam2.Checked = False
        cbTTeam4.Checked = False
        cbTTeam5.Checked = False
    End Sub

    Private Sub CbTTeam4_Click(sender As Object, e As EventArgs) Handles cbTTeam4.Click
        cbTTeamNOB.Checked = False
        cbTTeam1.Checked = False
        cbTTeam2.Checked = False
        cbTTeam3.Checked = False
        cbTTeam5.Checked = False
    End Sub

    Private Sub CbTTeam5_Click(sender As Object, e As EventArgs) Handles cbTTeam5.Click
        cbTTeamNOB.Checked = False
        cbTTeam1.Checked = False
        cbTTeam2.Checked = False
        cbTTeam3.Checked = False
        cbTTeam4.Checked = False
    End Sub

    ''' <summary>
    ''' Clicking NOB clears the five numbered boxes of this group.
    ''' </summary>
    Private Sub CbTLeadNOB_Click(sender As Object, e As EventArgs) Handles cbTLeadNOB.Click
        cbTLead1.Checked = False
        cbTLead2.Checked = False
        cbTLead3.Checked = False
        cbTLead4.Checked = False
        cbTLead5.Checked = False
    End Sub

    Private Sub CbTLead1_Click(sender As Object, e As EventArgs) Handles cbTLead1.Click
        cbTLeadNOB.Checked = False
        cbTLead2.Checked = False
        cbTLead3.Checked = False
        cbTLead4.Checked = False
        cbTLead5.Checked = False
    End Sub

    Private Sub CbTLead2_Click(sender As Object, e As EventArgs) Handles cbTLead2.Click
        cbTLeadNOB.Checked = False
        cbTLead1.Checked = False
        cbTLead3.Checked = False
        cbTLead4.Checked = False
        cbTLead5.Checked = False
    End Sub

    Private Sub CbTLead3_Click(sender As Object, e As EventArgs) Handles cbTLead3.Click
        cbTLeadNOB.Checked = False
        cbTLead1.Checked = False
        cbTLead2.Checked = False
        cbTLead4.Checked = False
        cbTLead5.Checked = False
    End Sub

    Private Sub CbTLead4_Click(sender As Object, e As EventArgs) Handles cbTLead4.Click
        cbTLeadNOB.Checked = False
        cbTLead1.Checked = False
        cbTLead2.Checked = False
        cbTLead3.Checked = False
        cbTLead5.Checked = False
    End Sub

    Private Sub CbTLead5_Click(sender As Object, e As EventArgs) Handles cbTLead5.Click
        cbTLeadNOB.Checked = False
        cbTLead1.Checked = False
        cbTLead2.Checked = False
        cbTLead3.Checked = False
        cbTLead4.Checked = False
    End Sub

    ''' <summary>
    ''' Clicking NOB clears numbered boxes 1 to 5 of this group, as in the others.
    ''' </summary>
    Private Sub CbTMISNOB_Click(sender As Object, e As EventArgs) Handles cbTMISNOB.Click
        cbTMIS1.Checked = False
        cbTMIS2.Checked = False
        cbTMIS3.Checked = False
        cbTMIS4.Checked = False
        cbTMIS5.Checked = False
    End Sub

    Private Sub CbTMIS1_Click(sender As Object, e As EventArgs) Handles cbTMIS1.Click
        cbTMISNOB.Checked = False
        cbTMIS2.Checked = False
        cbTMIS3.Checked = False
        cbTMIS4.Checked = False
        cbTMIS5.Checked = False
    End Sub

    Private Sub CbTMIS2_Click(sender As Object, e As EventArgs) Handles cbTMIS2.Click
        cbTMISNOB.Checked = False
        cbTMIS1.Checked = False
        cbTMIS3.Checked = False
        cbTMIS4.Checked = False
        cbTMIS5.Checked = False
    End Sub

    Private Sub CbTMIS3_Click(sender As Object, e As EventArgs) Handles cbTMIS3.Click
        cbTMISNOB.Checked = False
        cbTMIS1.Checked = False
        cbTMIS2.Checked = False
        cbTMIS4.Checked = False
        cbTMIS5.Checked = False
    End Sub

    Private Sub CbTMIS4_Click(sender As Object, e As EventArgs) Handles cbTMIS4.Click
        cbTMISNOB.Checked = False
        cbTMIS1.Checked = False
        cbTMIS2.Checked = False
        cbTMIS3.Checked = False
        cbTMIS5.Checked = False
    End Sub

    Private Sub CbTMIS5_Click(sender As Object, e As EventArgs) Handles cbTMIS5.Click
        cbTMISNOB.Checked = False
        cbTMIS1.Checked = False
        cbTMIS2.Checked = False
        cbTMIS3.Checked = False
        cbTMIS4.Checked = False
    End Sub

    ''' <summary>
    ''' Clicking NOB in the last grade group clears all five of its numbered boxes.
    ''' </summary>
    Private Sub CbTTACNOB_Click(sender As Object, e As EventArgs) Handles cbTTACNOB.Click
        cbTTAC1.Checked = False
        cbTTAC2.Checked = False
        cbTTAC3.Checked = False
        cbTTAC4.Checked = False
        cbTTAC5.Checked = False
    End Sub

    Private Sub CbTTAC1_Click(sender As Object, e As EventArgs) Handles cbTTAC1.Click
        cbTTACNOB.Checked = False
        cbTTAC2.Checked = False
        cbTTAC3.Checked = False
        cbTTAC4.Checked = False
        cbTTAC5.Checked = False
    End Sub

    Private Sub CbTTAC2_Click(sender As Object, e As EventArgs) Handles cbTTAC2.Click
        cbTTACNOB.Checked = False
        cbTTAC1.Checked = False
        cbTTAC3.Checked = False
        cbTTAC4.Checked = False
        cbTTAC5.Checked = False
    End Sub

    Private Sub CbTTAC3_Click(sender As Object, e As EventArgs) Handles cbTTAC3.Click
        cbTTACNOB.Checked = False
        cbTTAC1.Checked = False
        cbTTAC2.Checked = False
        cbTTAC4.Checked = False
        cbTTAC5.Checked = False
    End Sub

    Private Sub CbTTAC4_Click(sender As Object, e As EventArgs) Handles cbTTAC4.Click
        cbTTACNOB.Checked = False
        cbTTAC1.Checked = False
        cbTTAC2.Checked = False
        cbTTAC3.Checked = False
        cbTTAC5.Checked = False
    End Sub

    Private Sub CbTTAC5_Click(sender As Object, e As EventArgs) Handles cbTTAC5.Click
        cbTTACNOB.Checked = False
        cbTTAC1.Checked = False
        cbTTAC2.Checked = False
        cbTTAC3.Checked = False
        cbTTAC4.Checked = False
    End Sub

    ''' <summary>
    ''' Leave fires when focus moves off the box by Tab, mouse or code. Trim strips leading and
    ''' trailing spaces, then UCase uppercases the rest, so "  ab 12 " becomes "AB 12" with its
    ''' inner space kept. Setting Text here does not move focus, so Leave does not fire again. An
    ''' empty box stays empty.
    ''' </summary>
    Private Sub TbTDesig_Leave(sender As Object, e As EventArgs) Handles tbTDesig.Leave
        tbTDesig.Text = UCase(Trim(tbTDesig.Text))
    End Sub

    ''' <summary>
    ''' The same trim-then-uppercase rule, applied when focus leaves the UIC box.
    ''' </summary>
    Private Sub TbTUIC_Leave(sender As Object, e As EventArgs) Handles tbTUIC.Leave
        tbTUIC.Text = UCase(Trim(tbTUIC.Text))
    End Sub

    Private Sub TbTShipStation_Leave(sender As Object, e As EventArgs) Handles tbTShipStation.Leave
        tbTShipStation.Text = UCase(Trim(tbTShipStation.Text))
    End Sub

    ''' <summary>
    ''' The physical readiness text is normalized the same way, so mixed-case entries are stored in
    ''' one form.
    ''' </summary>
    Private Sub TbTPhysicalReadiness_Leave(sender As Object, e As EventArgs) Handles tbTPhysicalReadiness.Leave
        tbTPhysicalReadiness.Text = UCase(Trim(tbTPhysicalReadiness.Text))
    End Sub

    ''' <summary>
    ''' The same normalization runs each time focus leaves the reporting senior box, not only the
    ''' first time. A value already uppercase and trimmed is written back unchanged.
    ''' </summary>
    Private Sub TbTReportingSenior_Leave(sender As Object, e As EventArgs) Handles tbTReportingSenior.Leave
        tbTReportingSenior.Text = UCase(Trim(tbTReportingSenior.Text))
    End Sub
    ''' <summary>
    ''' Trims and uppercases the reporting senior grade on Leave, like the other text fields.
    ''' </summary>
    Private Sub TbTRSGrade_Leave(sender As Object, e As EventArgs) Handles tbTRSGrade.Leave
        tbTRSGrade.Text = UCase(Trim(tbTRSGrade.Text))
    End Sub
    Private Sub TbTRSDesig_Leave(sender As Object, e As EventArgs) Handles tbTRSDesig.Leave
        tbTRSDesig.Text = UCase(Trim(tbTRSDesig.Text))
    End Sub
    Private Sub TbTRSTitle_Leave(sender As Object, e As EventArgs) Handles tbTRSTitle.Leave
        tbTRSTitle.Text = UCase(Trim(tbTRSTitle.Text))
    End Sub
    Private Sub TbTRSUIC_Leave(sender As Object, e As EventArgs) Handles tbTRSUIC.Leave
        tbTRSUIC.Text = UCase(Trim(tbTRSUIC.Text))
    End Sub

    ''' <summary>
    ''' Trims and uppercases the primary duty text when focus leaves the box.
    ''' </summary>
    Private Sub TbTPrimaryDuty_Leave(sender As Object, e As EventArgs) Handles tbTPrimaryDuty.Leave
        tbTPrimaryDuty.Text = UCase(Trim(tbTPrimaryDuty.Text))
    End Sub

    Private Sub TbTCounseler_Leave(sender As Object, e As EventArgs) Handles tbTCounseler.Leave
        tbTCounseler.Text = UCase(Trim(tbTCounseler.Text))
    End Sub

    ''' <summary>
    ''' The two recommendation boxes are handled separately, and each is normalized only when it
    ''' loses focus itself.
    ''' </summary>
    Private Sub TbTRecommendA_Leave(sender As Object, e As EventArgs) Handles tbTRecommendA.Leave
        tbTRecommendA.Text = UCase(Trim(tbTRecommendA.Text))
    End Sub

    Private Sub TbTRecommendB_Leave(sender As Object, e As EventArgs) Handles tbTRecommendB.Leave
        tbTRecommendB.Text = UCase(Trim(tbTRecommendB.Text))
    End Sub

    ''' <summary>
    ''' Trims and uppercases the senior rater text on Leave.
    ''' </summary>
    Private Sub TbTSeniorRater_Leave(sender As Object, e As EventArgs) Handles tbTSeniorRater.Leave
        tbTSeniorRater.Text = UCase(Trim(tbTSeniorRater.Text))
    End Sub

    ''' <summary>
    ''' CustomFormat only takes effect while the picker's Format is Custom. "yyMMMdd" shows a
    ''' two-digit year, the current culture's abbreviated month name and a two-digit day, with no
    ''' separators. Because the format is set only here, the picker keeps its first format until the
    ''' value first changes. Changing CustomFormat does not change Value, so this handler does not
    ''' trigger itself.
    ''' </summary>
    Private Sub DteTDateReported_ValueChanged(sender As Object, e As EventArgs) Handles dteTDateReported.ValueChanged
        dteTDateReported.CustomFormat = "yyMMMdd"
    End Sub

    ''' <summary>
    ''' Sets the same compact format as the date reported picker, applied on the first change of the
    ''' from date.
    ''' </summary>
    Private Sub DteTFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dteTFromDate.ValueChanged
        dteTFromDate.CustomFormat = "yyMMMdd"
    End Sub

    ''' <summary>
    ''' Sets the same format for the to date, so all three pickers look alike once each has changed.
    ''' </summary>
    Private Sub DteTToDate_ValueChanged(sender As Object, e As EventArgs) Handles dteTToDate.ValueChanged
        dteTToDate.CustomFormat = "yyMMMdd"
    End Sub

    ''' <summary>
    ''' Uppercases without Trim, so spaces typed before or after the rater's name are kept, unlike
    ''' in the other text fields here.
    ''' </summary>
    Private Sub TbTRater_Leave(sender As Object, e As EventArgs) Handles tbTRater.Leave
        tbTRater.Text = UCase(tbTRater.Text)
    End Sub

    ''' <summary>
    ''' The combo box is uppercased and trimmed on Leave the same way, whether its text was typed or
    ''' picked from the list.
    ''' </summary>
    Private Sub CotBilletSubcat_Leave(sender As Object, e As EventArgs) Handles coTBilletSubcat.Leave
        coTBilletSubcat.Text = UCase(Trim(coTBilletSubcat.Text))
    End Sub

    Private Sub TabPage4_Click(sender As Object, e As EventArgs) Handles TabPage4.Click

    End Sub


End Class
