' Event handlers for the evaluation form's trait, recommendation and reporting-senior sections.
' Every edit sets DataHasChanged. Multiline boxes work in pairs: TextChanged counts lines with
' EM_GETLINECOUNT and shows a warning label once the text passes a limit, and Leave cuts the text
' back to that limit. Each trait checkbox click clears its sibling boxes and then refreshes
' tbFIndTraitAvg through CalcFitRepIndTrait. Promotion-recommendation clicks copy counts from
' NF_Main's tbProm* boxes into the summary boxes, adding one to the chosen category, and edits to
' the reporting senior's address parts rebuild tbFRSAddress through CombineAddressStr.
Option Strict Off
Option Explicit On

Partial Public Class NF_FitRep
    Inherits System.Windows.Forms.Form
    ' Event procedures and remaining methods for the NF_FitRep Form class.

    '---------------------------------------------------------------
    '       Performance Traits Competencies Section
    '---------------------------------------------------------------

    Private Sub TbFDuties_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbFDuties.Leave

        ' Keeps the first four lines. EM_LINEINDEX takes a zero-based line number, so passing 4
        ' returns the character index where the fifth line starts, which is the first character to
        ' drop.
        Const MaxLine As Integer = 4

        ' Length is read before any edit, so SelectionLength below runs from the cut point to the
        ' end of the original text. Len gives 0 for an empty box.
        Dim intStrLen As Integer = Len(tbFDuties.Text)
        Dim lngLineCount As Long

        ' EM_GETLINECOUNT counts the lines the edit control holds, including wrapped lines if the
        ' box wraps. An empty box still reports one line, so it never passes the limit.
        lngLineCount = SendMessage(tbFDuties.Handle, EM_GETLINECOUNT, 0, 0)
        If lngLineCount > MaxLine Then
            ' Worked example: 120 characters in six lines, with the fifth line starting at index
            ' 95. That gives lngIndex2 = 95, so the 25 characters from 95 to the end are selected
            ' and removed.
            Dim lngIndex2 As Integer = SendMessage(tbFDuties.Handle, EM_LINEINDEX, MaxLine, 0)
            ' EM_LINEINDEX returns -1 for a line that does not exist, and an index of 0 would
            ' select the whole text, so only a positive index is acted on.
            If lngIndex2 > 0 Then
                tbFDuties.SelectionStart = lngIndex2
                tbFDuties.SelectionLength = intStrLen - lngIndex2
                ' Replacing the selection raises TextChanged right away, which sets DataHasChanged
                ' and re-evaluates lblBlock29 against the shortened text.
                tbFDuties.SelectedText = vbNullString
            End If
        End If
        ' Hidden after the cut, so the label ends hidden whatever TextChanged decided during the
        ' edit. TextChanged shows it again if the user later types past four lines.
        lblBlock29.Visible = False
    End Sub

    Private Sub TbFDuties_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFDuties.TextChanged
        Dim lngLineCount As Long

        DataHasChanged = True
        lngLineCount = SendMessage(tbFDuties.Handle, EM_GETLINECOUNT, 0, 0)
        ' A live warning while the text runs past the four-line limit that the Leave handler
        ' enforces. This threshold must stay equal to MaxLine there, or the label and the cut will
        ' disagree.
        lblBlock29.Visible = lngLineCount > 4
    End Sub

    '---------------------------------------------------------------
    '       Performance Traits Individual Section
    '---------------------------------------------------------------
    Private Sub TbFCounseler_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFCounseler.Leave
        ' Normalizes only on leaving, so the caret is not moved while the user types. Assigning
        ' Text here can raise TextChanged and so mark the form changed.
        tbFCounseler.Text = tbFCounseler.Text.Trim().ToUpper()
    End Sub
    Private Sub TbFCounseler_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFCounseler.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' The seven trait groups are Prof, EO, MIL, Team, MIS, Lead and TAC, each with a NOB box and
    ''' boxes 1 to 5. Every handler below follows the same pattern: the clicked box keeps the state
    ''' the user gave it and its five siblings are cleared. A group therefore ends each click with
    ''' at most one checked box, like a radio group that can also be left empty.
    ''' </summary>
    Private Sub CbFProfNOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFProfNOB.Click
        DataHasChanged = True
        ' Setting Checked in code raises CheckedChanged, not Click, so clearing the siblings does
        ' not re-enter these handlers.
        cbFProf1.Checked = False
        cbFProf2.Checked = False
        cbFProf3.Checked = False
        cbFProf4.Checked = False
        cbFProf5.Checked = False
        ' Recalculated only after the siblings are cleared, so CalcFitRepIndTrait reads the
        ' group's final state. Moving this line above the clears could let the calculation see two
        ' marks in one group.
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    ''' <summary>
    ''' For the numbered boxes, NOB is cleared along with the other four grades, so choosing a grade
    ''' also withdraws a not-observed mark for the same trait.
    ''' </summary>
    Private Sub CbFProf1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFProf1.Click
        DataHasChanged = True
        cbFProfNOB.Checked = False
        cbFProf2.Checked = False
        cbFProf3.Checked = False
        cbFProf4.Checked = False
        cbFProf5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFProf2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFProf2.Click
        DataHasChanged = True
        cbFProfNOB.Checked = False
        cbFProf1.Checked = False
        cbFProf3.Checked = False
        cbFProf4.Checked = False
        cbFProf5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFProf3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFProf3.Click
        DataHasChanged = True
        cbFProfNOB.Checked = False
        cbFProf1.Checked = False
        cbFProf2.Checked = False
        cbFProf4.Checked = False
        cbFProf5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFProf4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFProf4.Click
        DataHasChanged = True
        cbFProfNOB.Checked = False
        cbFProf1.Checked = False
        cbFProf2.Checked = False
        cbFProf3.Checked = False
        cbFProf5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFProf5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFProf5.Click
        DataHasChanged = True
        cbFProfNOB.Checked = False
        cbFProf1.Checked = False
        cbFProf2.Checked = False
        cbFProf3.Checked = False
        cbFProf4.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    ''' <summary>
    ''' EO group: the same mutual exclusion as the Prof group, writing to the one average field,
    ''' tbFIndTraitAvg, that all seven groups share.
    ''' </summary>
    Private Sub CbFEONOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFEONOB.Click
        DataHasChanged = True
        cbFEO1.Checked = False
        cbFEO2.Checked = False
        cbFEO3.Checked = False
        cbFEO4.Checked = False
        cbFEO5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFEO1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFEO1.Click
        DataHasChanged = True
        cbFEONOB.Checked = False
        cbFEO2.Checked = False
        cbFEO3.Checked = False
        cbFEO4.Checked = False
        cbFEO5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFEO2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFEO2.Click
        DataHasChanged = True
        cbFEONOB.Checked = False
        cbFEO1.Checked = False
        cbFEO3.Checked = False
        cbFEO4.Checked = False
        cbFEO5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFEO3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFEO3.Click
        DataHasChanged = True
        cbFEONOB.Checked = False
        cbFEO1.Checked = False
        cbFEO2.Checked = False
        cbFEO4.Checked = False
        cbFEO5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFEO4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFEO4.Click
        DataHasChanged = True
        cbFEONOB.Checked = False
        cbFEO1.Checked = False
        cbFEO2.Checked = False
        cbFEO3.Checked = False
        cbFEO5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFEO5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFEO5.Click
        DataHasChanged = True
        cbFEONOB.Checked = False
        cbFEO1.Checked = False
        cbFEO2.Checked = False
        cbFEO3.Checked = False
        cbFEO4.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    ''' <summary>
    ''' MIL group. Each handler lists its five siblings by name, so adding a box to a group means
    ''' adding it to every sibling's clear list as well as giving it a handler of its own.
    ''' </summary>
    Private Sub CbFMilNOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMILNOB.Click
        DataHasChanged = True
        cbFMIL1.Checked = False
        cbFMIL2.Checked = False
        cbFMIL3.Checked = False
        cbFMIL4.Checked = False
        cbFMIL5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMil1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIL1.Click
        DataHasChanged = True
        cbFMILNOB.Checked = False
        cbFMIL2.Checked = False
        cbFMIL3.Checked = False
        cbFMIL4.Checked = False
        cbFMIL5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMil2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIL2.Click
        DataHasChanged = True
        cbFMILNOB.Checked = False
        cbFMIL1.Checked = False
        cbFMIL3.Checked = False
        cbFMIL4.Checked = False
        cbFMIL5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMil3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIL3.Click
        DataHasChanged = True
        cbFMILNOB.Checked = False
        cbFMIL1.Checked = False
        cbFMIL2.Checked = False
        cbFMIL4.Checked = False
        cbFMIL5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMil4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIL4.Click
        DataHasChanged = True
        cbFMILNOB.Checked = False
        cbFMIL1.Checked = False
        cbFMIL2.Checked = False
        cbFMIL3.Checked = False
        cbFMIL5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMil5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIL5.Click
        DataHasChanged = True
        cbFMILNOB.Checked = False
        cbFMIL1.Checked = False
        cbFMIL2.Checked = False
        cbFMIL3.Checked = False
        cbFMIL4.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    ''' <summary>
    ''' Team group: same clear-then-recalculate order. If one clear line is missing, two boxes in
    ''' the group can stay checked at once.
    ''' </summary>
    Private Sub CbFTeamNOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTeamNOB.Click
        DataHasChanged = True
        cbFTeam1.Checked = False
        cbFTeam2.Checked = False
        cbFTeam3.Checked = False
        cbFTeam4.Checked = False
        cbFTeam5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTeam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTeam1.Click
        DataHasChanged = True
        cbFTeamNOB.Checked = False
        cbFTeam2.Checked = False
        cbFTeam3.Checked = False
        cbFTeam4.Checked = False
        cbFTeam5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTeam2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTeam2.Click
        DataHasChanged = True
        cbFTeamNOB.Checked = False
        cbFTeam1.Checked = False
        cbFTeam3.Checked = False
        cbFTeam4.Checked = False
        cbFTeam5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTeam3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTeam3.Click
        DataHasChanged = True
        cbFTeamNOB.Checked = False
        cbFTeam1.Checked = False
        cbFTeam2.Checked = False
        cbFTeam4.Checked = False
        cbFTeam5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTeam4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTeam4.Click
        DataHasChanged = True
        cbFTeamNOB.Checked = False
        cbFTeam1.Checked = False
        cbFTeam2.Checked = False
        cbFTeam3.Checked = False
        cbFTeam5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTeam5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTeam5.Click
        DataHasChanged = True
        cbFTeamNOB.Checked = False
        cbFTeam1.Checked = False
        cbFTeam2.Checked = False
        cbFTeam3.Checked = False
        cbFTeam4.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    ''' <summary>
    ''' MIS group: same pattern, ending with a refresh of the shared trait average.
    ''' </summary>
    Private Sub CbFMISNOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMISNOB.Click
        DataHasChanged = True
        cbFMIS1.Checked = False
        cbFMIS2.Checked = False
        cbFMIS3.Checked = False
        cbFMIS4.Checked = False
        cbFMIS5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMIS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIS1.Click
        DataHasChanged = True
        cbFMISNOB.Checked = False
        cbFMIS2.Checked = False
        cbFMIS3.Checked = False
        cbFMIS4.Checked = False
        cbFMIS5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMIS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIS2.Click
        DataHasChanged = True
        cbFMISNOB.Checked = False
        cbFMIS1.Checked = False
        cbFMIS3.Checked = False
        cbFMIS4.Checked = False
        cbFMIS5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMIS3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIS3.Click
        DataHasChanged = True
        cbFMISNOB.Checked = False
        cbFMIS1.Checked = False
        cbFMIS2.Checked = False
        cbFMIS4.Checked = False
        cbFMIS5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMIS4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIS4.Click
        DataHasChanged = True
        cbFMISNOB.Checked = False
        cbFMIS1.Checked = False
        cbFMIS2.Checked = False
        cbFMIS3.Checked = False
        cbFMIS5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFMIS5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFMIS5.Click
        DataHasChanged = True
        cbFMISNOB.Checked = False
        cbFMIS1.Checked = False
        cbFMIS2.Checked = False
        cbFMIS3.Checked = False
        cbFMIS4.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    ''' <summary>
    ''' Lead group: siblings are cleared first, then the average is recomputed from every group.
    ''' </summary>
    Private Sub CbFLeadNOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFLeadNOB.Click
        DataHasChanged = True
        cbFLead1.Checked = False
        cbFLead2.Checked = False
        cbFLead3.Checked = False
        cbFLead4.Checked = False
        cbFLead5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFLead1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFLead1.Click
        DataHasChanged = True
        cbFLeadNOB.Checked = False
        cbFLead2.Checked = False
        cbFLead3.Checked = False
        cbFLead4.Checked = False
        cbFLead5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFLead2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFLead2.Click
        DataHasChanged = True
        cbFLeadNOB.Checked = False
        cbFLead1.Checked = False
        cbFLead3.Checked = False
        cbFLead4.Checked = False
        cbFLead5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFLead3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFLead3.Click
        DataHasChanged = True
        cbFLeadNOB.Checked = False
        cbFLead1.Checked = False
        cbFLead2.Checked = False
        cbFLead4.Checked = False
        cbFLead5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFLead4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFLead4.Click
        DataHasChanged = True
        cbFLeadNOB.Checked = False
        cbFLead1.Checked = False
        cbFLead2.Checked = False
        cbFLead3.Checked = False
        cbFLead5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFLead5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFLead5.Click
        DataHasChanged = True
        cbFLeadNOB.Checked = False
        cbFLead1.Checked = False
        cbFLead2.Checked = False
        cbFLead3.Checked = False
        cbFLead4.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    ''' <summary>
    ''' TAC group, the last of the seven that feed CalcFitRepIndTrait. It uses the same
    ''' single-choice clearing.
    ''' </summary>
    Private Sub CbFTACNOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTACNOB.Click
        DataHasChanged = True
        cbFTAC1.Checked = False
        cbFTAC2.Checked = False
        cbFTAC3.Checked = False
        cbFTAC4.Checked = False
        cbFTAC5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTAC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTAC1.Click
        DataHasChanged = True
        cbFTACNOB.Checked = False
        cbFTAC2.Checked = False
        cbFTAC3.Checked = False
        cbFTAC4.Checked = False
        cbFTAC5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTAC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTAC2.Click
        DataHasChanged = True
        cbFTACNOB.Checked = False
        cbFTAC1.Checked = False
        cbFTAC3.Checked = False
        cbFTAC4.Checked = False
        cbFTAC5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTAC3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTAC3.Click
        DataHasChanged = True
        cbFTACNOB.Checked = False
        cbFTAC1.Checked = False
        cbFTAC2.Checked = False
        cbFTAC4.Checked = False
        cbFTAC5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTAC4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTAC4.Click
        DataHasChanged = True
        cbFTACNOB.Checked = False
        cbFTAC1.Checked = False
        cbFTAC2.Checked = False
        cbFTAC3.Checked = False
        cbFTAC5.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    Private Sub CbFTAC5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFTAC5.Click
        DataHasChanged = True
        cbFTACNOB.Checked = False
        cbFTAC1.Checked = False
        cbFTAC2.Checked = False
        cbFTAC3.Checked = False
        cbFTAC4.Checked = False
        tbFIndTraitAvg.Text = CalcFitRepIndTrait()
    End Sub

    '---------------------------------------------------------------
    '       Section III - Recommendations and Comments
    '---------------------------------------------------------------
    Private Sub TbFRecommendA_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRecommendA.Leave

        ' Each recommendation box is capped at two lines. EM_LINEINDEX with 2 returns where the
        ' third line begins, and everything from there on is removed.
        Const MaxLine As Integer = 2

        Dim lngLineCount As Long
        Dim intStrLen As Integer

        ' Unlike the duties and comments boxes, this handler marks the form changed even when
        ' nothing is cut, and it touches no warning label.
        DataHasChanged = True
        ' Example: a 70-character entry whose third line starts at index 60 loses the 10
        ' characters from 60 to the end.
        intStrLen = tbFRecommendA.Text.Length
        lngLineCount = SendMessage(tbFRecommendA.Handle, EM_GETLINECOUNT, 0, 0)
        If lngLineCount > MaxLine Then
            Dim lngIndex2 As Integer = SendMessage(tbFRecommendA.Handle, EM_LINEINDEX, MaxLine, 0)
            If lngIndex2 > 0 Then
                tbFRecommendA.SelectionStart = lngIndex2
                tbFRecommendA.SelectionLength = intStrLen - lngIndex2
                tbFRecommendA.SelectedText = vbNullString
            End If
        End If
        ' Trim runs after the cut, so a line break left at the end of the second line is dropped
        ' as trailing whitespace before the text is uppercased.
        tbFRecommendA.Text = tbFRecommendA.Text.Trim().ToUpper()
    End Sub

    Private Sub TbFRecommendA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRecommendA.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' The same two-line cap, trim and uppercase as tbFRecommendA, applied to the second
    ''' recommendation box.
    ''' </summary>
    Private Sub TbFRecommendB_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRecommendB.Leave

        Const MaxLine As Integer = 2

        Dim lngLineCount As Long
        Dim intStrLen As Integer

        DataHasChanged = True
        intStrLen = tbFRecommendB.Text.Length
        lngLineCount = SendMessage(tbFRecommendB.Handle, EM_GETLINECOUNT, 0, 0)
        If lngLineCount > MaxLine Then
            Dim lngIndex2 As Integer = SendMessage(tbFRecommendB.Handle, EM_LINEINDEX, MaxLine, 0)
            If lngIndex2 > 0 Then
                tbFRecommendB.SelectionStart = lngIndex2
                tbFRecommendB.SelectionLength = intStrLen - lngIndex2
                tbFRecommendB.SelectedText = vbNullString
            End If
        End If
        tbFRecommendB.Text = tbFRecommendB.Text.Trim().ToUpper()
    End Sub

    Private Sub TbFRecommendB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRecommendB.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFComments_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFComments.Leave

        ' The comments box keeps 18 lines. Passing 18 to EM_LINEINDEX returns the start of the
        ' nineteenth line, where the cut begins.
        Const MaxLine As Integer = 18

        Dim intStrLen As Integer = Len(tbFComments.Text)
        Dim lngLineCount As Long

        lngLineCount = SendMessage(tbFComments.Handle, EM_GETLINECOUNT, 0, 0)
        If lngLineCount > MaxLine Then
            Dim lngIndex2 As Integer = SendMessage(tbFComments.Handle, EM_LINEINDEX, MaxLine, 0)
            If lngIndex2 > 0 Then
                tbFComments.SelectionStart = lngIndex2
                tbFComments.SelectionLength = intStrLen - lngIndex2
                tbFComments.SelectedText = vbNullString
            End If
        End If
        ' Hidden after the cut, as in the duties box. The TextChanged threshold of 18 must stay
        ' equal to MaxLine here.
        lblBlock41.Visible = False
    End Sub

    Private Sub TbFComments_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFComments.TextChanged
        Dim lngLineCount As Long

        lngLineCount = SendMessage(tbFComments.Handle, EM_GETLINECOUNT, 0, 0)
        DataHasChanged = True
        ' Shown as a warning as soon as typing passes 18 lines, before Leave trims the text.
        lblBlock41.Visible = lngLineCount > 18
    End Sub

    ''' <summary>
    ''' This NOB box works differently from the trait NOB boxes. It branches on its own new Checked
    ''' state, leaves the other boxes alone when it is unchecked, and calls no recalculation.
    ''' </summary>
    Private Sub CbFPromRecNOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFPromRecNOB.Click

        DataHasChanged = True
        ' When checked, it clears the five categories and zeroes every summary. When unchecked, it
        ' copies the five counts straight from NF_Main, with no category carrying the extra one
        ' that the category handlers add.
        If cbFPromRecNOB.Checked Then
            'NOB CHECKED - 0 OUT BOX SELECTIONS
            cbFPromRecSP.Checked = False
            cbFPromRecProg.Checked = False
            cbFPromRecProm.Checked = False
            cbFPromRecMP.Checked = False
            cbFPromRecEP.Checked = False
            tbFSummarySP.Text = "0"
            tbFSummaryProg.Text = "0"
            tbFSummaryProm.Text = "0"
            tbFSummaryMP.Text = "0"
            tbFSummaryEP.Text = "0"
        Else
            'NORMAL MODE
            tbFSummarySP.Text = NF_Main.tbPromSP.Text
            tbFSummaryProg.Text = NF_Main.tbPromPG.Text
            tbFSummaryProm.Text = NF_Main.tbPromPM.Text
            tbFSummaryMP.Text = NF_Main.tbPromMP.Text
            tbFSummaryEP.Text = NF_Main.tbPromEP.Text
        End If
    End Sub

    ''' <summary>
    ''' Each category handler clears NOB and the other four categories, then rebuilds all five
    ''' summaries from NF_Main. Only its own category gets one added, and only while its box is
    ''' checked. Rebuilding the others removes the extra one from any category chosen earlier.
    ''' </summary>
    Private Sub CbFPromRecSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFPromRecSP.Click
        DataHasChanged = True
        cbFPromRecNOB.Checked = False
        cbFPromRecProg.Checked = False
        cbFPromRecProm.Checked = False
        cbFPromRecMP.Checked = False
        cbFPromRecEP.Checked = False
        ' Example: NF_Main.tbPromSP holds 3, so checking SP shows 4 and unchecking it shows 3
        ' again. CInt requires that text to be numeric when the box is checked; an empty or
        ' non-numeric value raises InvalidCastException.
        tbFSummarySP.Text = CStr(If(cbFPromRecSP.Checked, CInt(NF_Main.tbPromSP.Text) + 1, NF_Main.tbPromSP.Text))
        tbFSummaryProg.Text = NF_Main.tbPromPG.Text
        tbFSummaryProm.Text = NF_Main.tbPromPM.Text
        tbFSummaryMP.Text = NF_Main.tbPromMP.Text
        tbFSummaryEP.Text = NF_Main.tbPromEP.Text
    End Sub

    ''' <summary>
    ''' Example: moving from SP to Prog resets SP's summary to NF_Main's plain value, while Prog
    ''' shows NF_Main's count plus one.
    ''' </summary>
    Private Sub CbFPromRecProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFPromRecProg.Click
        DataHasChanged = True
        cbFPromRecNOB.Checked = False
        cbFPromRecSP.Checked = False
        cbFPromRecProm.Checked = False
        cbFPromRecMP.Checked = False
        cbFPromRecEP.Checked = False
        tbFSummaryProg.Text = CStr(If(cbFPromRecProg.Checked, CInt(NF_Main.tbPromPG.Text) + 1, NF_Main.tbPromPG.Text))
        tbFSummarySP.Text = NF_Main.tbPromSP.Text
        tbFSummaryProm.Text = NF_Main.tbPromPM.Text
        tbFSummaryMP.Text = NF_Main.tbPromMP.Text
        tbFSummaryEP.Text = NF_Main.tbPromEP.Text
    End Sub

    ''' <summary>
    ''' Same rebuild for the Prom category, with the extra one added to the value read from
    ''' NF_Main.tbPromPM.
    ''' </summary>
    Private Sub CbFPromRecProm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFPromRecProm.Click
        DataHasChanged = True
        cbFPromRecNOB.Checked = False
        cbFPromRecSP.Checked = False
        cbFPromRecProg.Checked = False
        cbFPromRecMP.Checked = False
        cbFPromRecEP.Checked = False
        tbFSummaryProm.Text = CStr(If(cbFPromRecProm.Checked, CInt(NF_Main.tbPromPM.Text) + 1, NF_Main.tbPromPM.Text))
        tbFSummarySP.Text = NF_Main.tbPromSP.Text
        tbFSummaryProg.Text = NF_Main.tbPromPG.Text
        tbFSummaryMP.Text = NF_Main.tbPromMP.Text
        tbFSummaryEP.Text = NF_Main.tbPromEP.Text
    End Sub

    ''' <summary>
    ''' Same rebuild for the MP category, adding one to NF_Main.tbPromMP while this box is checked.
    ''' </summary>
    Private Sub CbFPromRecMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFPromRecMP.Click
        DataHasChanged = True
        cbFPromRecNOB.Checked = False
        cbFPromRecSP.Checked = False
        cbFPromRecProg.Checked = False
        cbFPromRecProm.Checked = False
        cbFPromRecEP.Checked = False
        tbFSummaryMP.Text = CStr(If(cbFPromRecMP.Checked, CInt(NF_Main.tbPromMP.Text) + 1, NF_Main.tbPromMP.Text))
        tbFSummarySP.Text = NF_Main.tbPromSP.Text
        tbFSummaryProg.Text = NF_Main.tbPromPG.Text
        tbFSummaryProm.Text = NF_Main.tbPromPM.Text
        tbFSummaryEP.Text = NF_Main.tbPromEP.Text
    End Sub

    ''' <summary>
    ''' Same rebuild for the EP category, adding one to NF_Main.tbPromEP while this box is checked.
    ''' </summary>
    Private Sub CbFPromRecEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFPromRecEP.Click
        DataHasChanged = True
        cbFPromRecNOB.Checked = False
        cbFPromRecSP.Checked = False
        cbFPromRecProg.Checked = False
        cbFPromRecProm.Checked = False
        cbFPromRecMP.Checked = False
        tbFSummaryEP.Text = CStr(If(cbFPromRecEP.Checked, CInt(NF_Main.tbPromEP.Text) + 1, NF_Main.tbPromEP.Text))
        tbFSummarySP.Text = NF_Main.tbPromSP.Text
        tbFSummaryProg.Text = NF_Main.tbPromPG.Text
        tbFSummaryProm.Text = NF_Main.tbPromPM.Text
        tbFSummaryMP.Text = NF_Main.tbPromMP.Text
    End Sub
    '---------------------------------------------------------------
    '       Section IV - Reporting Senior
    '---------------------------------------------------------------
    Private Sub TbCRSAddress1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRSAddress1.Leave
        ' Each address part is trimmed and uppercased on leaving, then the combined tbFRSAddress
        ' is rebuilt from every part, so it matches whichever part was edited last.
        tbFRSAddress1.Text = UCase(Trim(tbFRSAddress1.Text))
        ' CombineAddressStr gets the state both as SelectedIndex and as the trimmed item text.
        ' Passing the Object-typed SelectedItem to Trim relies on Option Strict Off. Zip, phone
        ' and DSN are passed as they stand.
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex, Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)
    End Sub

    Private Sub TbfRSAddress1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRSAddress1.TextChanged
        ' Only marks the form changed; the combined address is not rebuilt until Leave.
        DataHasChanged = True
    End Sub

    Private Sub TbCRSAddress2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRSAddress2.Leave
        ' The second address line is normalized the same way, then the combined address is
        ' rebuilt.
        tbFRSAddress2.Text = UCase(Trim(tbFRSAddress2.Text))
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex, Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)
    End Sub

    Private Sub TbfRSAddress2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRSAddress2.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbCRSCity_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRSCity.Leave
        ' The city is normalized the same way before the combined address is rebuilt.
        tbFRSCity.Text = UCase(Trim(tbFRSCity.Text))
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex, Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)
    End Sub

    Private Sub TbfRSCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFRSCity.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' A new state selection rebuilds the address at once instead of waiting for a Leave, so
    ''' tbFRSAddress follows the combo immediately.
    ''' </summary>
    Private Sub CoFRSState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coFRSState.SelectedIndexChanged
        DataHasChanged = True
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex, Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)
    End Sub

End Class
