' Resets the chief data-entry form held in NF_Chief to a blank state. It does so through one
' routine that writes directly to the form's controls, grouped as member details, report dates and
' type, reporting senior, duties and counseling, trait grades, recommendations and summaries,
' senior address, and a final block of reporting-senior fields. Text-style controls get Nothing or
' an empty string, check boxes are unchecked, and date controls are blanked by format only.
' Nothing is read back or returned, so callers rely on the side effects alone.
Partial Module ChiefControllerModule

    ''' <summary>
    ''' The routine takes no arguments and acts on NF_Chief itself. Each assignment is independent
    ''' of the others, so a control added to the form stays filled after a reset unless a line for
    ''' it is added here.
    ''' </summary>
    Public Sub ClearChief()
        NF_Chief.tbCLastName.Text = Nothing
        NF_Chief.tbCFullName.Text = Nothing
        NF_Chief.coCRate.Text = Nothing
        NF_Chief.tbCDesig1.Text = Nothing
        ' Controls with the mb prefix are cleared with an empty string rather than Nothing, and
        ' the file keeps that pattern for each of them.
        NF_Chief.mbCSocSecNm.Text = ""
        NF_Chief.tbCSocSecNm.Text = ""
        NF_Chief.cbCActive.Checked = False
        NF_Chief.cbCTAR.Checked = False
        NF_Chief.cbCInactive.Checked = False
        NF_Chief.cbCATADSW.Checked = False
        NF_Chief.tbCUIC.Text = Nothing
        NF_Chief.tbCShipStation.Text = Nothing
        NF_Chief.coCPromotionStatus.Text = Nothing
        ' Setting CustomFormat to a single space changes only how the date is drawn, not its
        ' Value. When the control uses its custom format, the field looks empty but still holds a
        ' date, so code reading Value after a reset gets that date and not a missing one.
        NF_Chief.dteCDateReported.CustomFormat = " "

        ' These report-type and occasion boxes are simply unchecked, which leaves none of the
        ' options in this group selected.
        NF_Chief.cbCPeriodic.Checked = False
        NF_Chief.cbCDetInd.Checked = False
        NF_Chief.cbCFrocking.Checked = False
        NF_Chief.cbCSpecial.Checked = False
        ' The from and to dates are blanked the same way as the reported date, so their underlying
        ' Values are left as they were.
        NF_Chief.dteCFromDate.CustomFormat = " "
        NF_Chief.dteCToDate.CustomFormat = " "
        NF_Chief.cbCNOB.Checked = False
        NF_Chief.cbCRegular.Checked = False
        NF_Chief.cbCConcurrent.Checked = False
        NF_Chief.cbCOpsCdr.Checked = False

        ' The readiness date and its companion selector are reset together, so neither part of the
        ' readiness entry is kept.
        NF_Chief.dteCPhysicalReadiness.CustomFormat = " "
        NF_Chief.coCPhysicalReadiness2.Text = Nothing

        NF_Chief.coCBilletSubcat.Text = Nothing
        NF_Chief.tbCRSLastName.Text = Nothing
        NF_Chief.tbCRSFI.Text = Nothing
        NF_Chief.tbCRSMI.Text = Nothing
        NF_Chief.tbCReportingSenior.Text = Nothing
        NF_Chief.coCRSGrade.Text = Nothing
        NF_Chief.tbCRSDesig.Text = Nothing
        NF_Chief.tbCRSTitle.Text = Nothing
        NF_Chief.tbCRSUIC.Text = Nothing
        NF_Chief.tbCRSocSecNm.Text = ""

        NF_Chief.tbCAchievements.Text = Nothing
        NF_Chief.tbCPrimaryDuty.Text = Nothing
        NF_Chief.tbCDuties.Text = Nothing
        NF_Chief.coCDateCounseled.Text = Nothing

        NF_Chief.tbCCounselerLN.Text = Nothing
        NF_Chief.tbCCounselerFI.Text = Nothing
        NF_Chief.tbCCounselerMI.Text = Nothing
        NF_Chief.tbCCounseler.Text = Nothing
        NF_Chief.coCLEADTraitGd.Text = Nothing
        NF_Chief.tbCLeadTraitDn.Text = Nothing
        NF_Chief.coCTACTraitGd.Text = Nothing
        NF_Chief.tbCTacTraitDn.Text = Nothing
        NF_Chief.coCPROFTraitGd.Text = Nothing
        NF_Chief.tbCProfTraitDn.Text = Nothing
        NF_Chief.coCMISTraitGd.Text = Nothing
        NF_Chief.tbCMisTraitDn.Text = Nothing
        NF_Chief.coCEOTraitGd.Text = Nothing
        NF_Chief.tbCEOTraitDn.Text = Nothing
        NF_Chief.coCTEAMTraitGd.Text = Nothing
        NF_Chief.tbCTeamTraitDn.Text = Nothing
        NF_Chief.coCMILTraitGd.Text = Nothing
        NF_Chief.tbCMilTraitDn.Text = Nothing
        ' These cb-named trait controls are reset through Text and not Checked, unlike the cb
        ' boxes earlier in the routine.
        NF_Chief.cbCLead.Text = Nothing
        NF_Chief.cbCLEADDN1.Text = Nothing
        NF_Chief.cbCLEADDN2.Text = Nothing
        NF_Chief.cbCLEADDN3.Text = Nothing
        NF_Chief.cbCTac.Text = Nothing
        NF_Chief.cbCTACDN1.Text = Nothing
        NF_Chief.cbCTACDN2.Text = Nothing
        NF_Chief.cbCTACDN3.Text = Nothing
        NF_Chief.cbCProf.Text = Nothing
        NF_Chief.cbCPROFDN1.Text = Nothing
        NF_Chief.cbCPROFDN2.Text = Nothing
        NF_Chief.cbCPROFDN3.Text = Nothing
        NF_Chief.cbCMis.Text = Nothing
        NF_Chief.cbCMISDN1.Text = Nothing
        NF_Chief.cbCMISDN2.Text = Nothing
        NF_Chief.cbCMISDN3.Text = Nothing
        NF_Chief.cbCEO.Text = Nothing
        NF_Chief.cbCEODN1.Text = Nothing
        NF_Chief.cbCEODN2.Text = Nothing
        NF_Chief.cbCEODN3.Text = Nothing
        NF_Chief.cbCTeam.Text = Nothing
        NF_Chief.cbCTEAMDN1.Text = Nothing
        NF_Chief.cbCTEAMDN2.Text = Nothing
        NF_Chief.cbCTEAMDN3.Text = Nothing
        NF_Chief.cbCMil.Text = Nothing
        NF_Chief.cbCMILDN1.Text = Nothing
        NF_Chief.cbCMILDN2.Text = Nothing
        NF_Chief.cbCMILDN3.Text = Nothing

        NF_Chief.tbCRecommendA.Text = Nothing
        NF_Chief.tbCRecommendB.Text = Nothing
        NF_Chief.tbCComments.Text = Nothing
        NF_Chief.coCIndPromRecom.Text = Nothing
        NF_Chief.mbCRSCA.Text = ""
        NF_Chief.mbCSummaryRank.Text = ""
        ' Both the yes and no statement boxes are unchecked, so after a reset neither answer is
        ' marked.
        NF_Chief.cbCStatementYes.Checked = False
        NF_Chief.cbCStatementNo.Checked = False
        NF_Chief.tbCRSInfo.Text = Nothing

        NF_Chief.tbCSummarySP.Text = Nothing
        NF_Chief.tbCSummaryProg.Text = Nothing
        NF_Chief.tbCSummaryProm.Text = Nothing
        NF_Chief.tbCSummaryMP.Text = Nothing
        NF_Chief.tbCSummaryEP.Text = Nothing

        NF_Chief.tbCRSAddress1.Text = Nothing
        NF_Chief.tbCRSAddress2.Text = Nothing
        NF_Chief.tbCRSCity.Text = Nothing
        NF_Chief.coCRSState.Text = Nothing
        ' The zip, phone and DSN fields use the empty-string reset like the other mb controls.
        NF_Chief.mbCRSZipCd.Text = ""
        NF_Chief.mbCRSPhone.Text = ""
        NF_Chief.mbCRSDSN.Text = ""
        NF_Chief.tbCRSAddress.Text = Nothing

        ' The last group ends the routine, and no date Value or other state is cleared after it.
        NF_Chief.tbCRRSLastName.Text = Nothing
        NF_Chief.tbCRRSFI.Text = Nothing
        NF_Chief.tbCRRSMI.Text = Nothing
        NF_Chief.coCRRSGrade.Text = Nothing
        NF_Chief.tbCRRSCommand.Text = Nothing
        NF_Chief.tbCRRSUIC.Text = Nothing

    End Sub

End Module
