Partial Class NF_Chief
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NF_Chief))
        '
        'tbCRSDesig
        '
        Me.tbCRSDesig.Location = New System.Drawing.Point(392, 266)
        Me.tbCRSDesig.MaxLength = 4
        Me.tbCRSDesig.Name = "tbCRSDesig"
        Me.tbCRSDesig.Size = New System.Drawing.Size(86, 26)
        Me.tbCRSDesig.TabIndex = 89
        '
        'tbCRSLastName
        '
        Me.tbCRSLastName.BackColor = System.Drawing.SystemColors.Window
        Me.tbCRSLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSLastName.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRSLastName.Location = New System.Drawing.Point(10, 266)
        Me.tbCRSLastName.MaxLength = 12
        Me.tbCRSLastName.Name = "tbCRSLastName"
        Me.tbCRSLastName.Size = New System.Drawing.Size(178, 26)
        Me.tbCRSLastName.TabIndex = 80
        '
        'coCPhysicalReadiness2
        '
        Me.coCPhysicalReadiness2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCPhysicalReadiness2.Location = New System.Drawing.Point(604, 210)
        Me.coCPhysicalReadiness2.MaxLength = 15
        Me.coCPhysicalReadiness2.Name = "coCPhysicalReadiness2"
        Me.coCPhysicalReadiness2.Size = New System.Drawing.Size(156, 26)
        Me.coCPhysicalReadiness2.TabIndex = 74
        '
        'tbCShipStation
        '
        Me.tbCShipStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCShipStation.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCShipStation.Location = New System.Drawing.Point(371, 113)
        Me.tbCShipStation.MaxLength = 18
        Me.tbCShipStation.Name = "tbCShipStation"
        Me.tbCShipStation.Size = New System.Drawing.Size(305, 26)
        Me.tbCShipStation.TabIndex = 37
        '
        'coCRate
        '
        Me.coCRate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCRate.Location = New System.Drawing.Point(571, 57)
        Me.coCRate.MaxLength = 5
        Me.coCRate.Name = "coCRate"
        Me.coCRate.Size = New System.Drawing.Size(80, 26)
        Me.coCRate.TabIndex = 14
        '
        'tbCDesig1
        '
        Me.tbCDesig1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCDesig1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCDesig1.Location = New System.Drawing.Point(680, 58)
        Me.tbCDesig1.MaxLength = 7
        Me.tbCDesig1.Name = "tbCDesig1"
        Me.tbCDesig1.Size = New System.Drawing.Size(126, 26)
        Me.tbCDesig1.TabIndex = 17
        '
        'tbCUIC
        '
        Me.tbCUIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCUIC.Location = New System.Drawing.Point(250, 113)
        Me.tbCUIC.MaxLength = 5
        Me.tbCUIC.Name = "tbCUIC"
        Me.tbCUIC.Size = New System.Drawing.Size(91, 26)
        Me.tbCUIC.TabIndex = 34
        '
        'tbCAchievements
        '
        Me.tbCAchievements.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCAchievements.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCAchievements.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tbCAchievements.Location = New System.Drawing.Point(12, 338)
        Me.tbCAchievements.MaxLength = 600
        Me.tbCAchievements.Multiline = True
        Me.tbCAchievements.Name = "tbCAchievements"
        Me.tbCAchievements.Size = New System.Drawing.Size(914, 67)
        Me.tbCAchievements.TabIndex = 102
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label362.Location = New System.Drawing.Point(532, 582)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(71, 14)
        Me.Label362.TabIndex = 114
        Me.Label362.Text = "31. Counselor"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label363.Location = New System.Drawing.Point(393, 581)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(96, 14)
        Me.Label363.TabIndex = 111
        Me.Label363.Text = "30. Date Counseled"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label365.Location = New System.Drawing.Point(3, 594)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(362, 28)
        Me.Label365.TabIndex = 109
        Me.Label365.Text = "For Mid-term Counseling Use. When completing CHIEFEVAL, Enter " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "30 and 31 from M" &
    "ilitary Individual Development Plan (NAVPERS 1610/19)."
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label366.Location = New System.Drawing.Point(2, 435)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(872, 15)
        Me.Label366.TabIndex = 104
        Me.Label366.Text = "29. Primary/Watch-standing Duties/Collateral. (Enter Primary duty abbreviation in " &
    "box. Qualifications and Watch-standing listed as Qualified, Progressing, Remedia" &
    "l, or Delinquent.)"
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label367.Location = New System.Drawing.Point(2, 310)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(302, 15)
        Me.Label367.TabIndex = 100
        Me.Label367.Text = "28. Command employment and command achievements."
        '
        'tbCRSocSecNm
        '
        Me.tbCRSocSecNm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSocSecNm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRSocSecNm.Location = New System.Drawing.Point(832, 268)
        Me.tbCRSocSecNm.Mask = "000-00-0000"
        Me.tbCRSocSecNm.Name = "tbCRSocSecNm"
        Me.tbCRSocSecNm.Size = New System.Drawing.Size(123, 26)
        Me.tbCRSocSecNm.TabIndex = 98
        Me.tbCRSocSecNm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label368.Location = New System.Drawing.Point(834, 247)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(43, 14)
        Me.Label368.TabIndex = 97
        Me.Label368.Text = "27. SSN"
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label369.Location = New System.Drawing.Point(733, 247)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(44, 14)
        Me.Label369.TabIndex = 94
        Me.Label369.Text = "26. UIC"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label370.Location = New System.Drawing.Point(496, 247)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(48, 14)
        Me.Label370.TabIndex = 91
        Me.Label370.Text = "25. Title"
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label371.Location = New System.Drawing.Point(389, 247)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(50, 14)
        Me.Label371.TabIndex = 87
        Me.Label371.Text = "24. Desig"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label372.Location = New System.Drawing.Point(288, 247)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(51, 14)
        Me.Label372.TabIndex = 85
        Me.Label372.Text = "23. Grade"
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label373.Location = New System.Drawing.Point(4, 247)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(167, 14)
        Me.Label373.TabIndex = 79
        Me.Label373.Text = "22. Reporting Senior (Last, FI MI)"
        '
        'coCBilletSubcat
        '
        Me.coCBilletSubcat.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCBilletSubcat.FormattingEnabled = True
        Me.coCBilletSubcat.Location = New System.Drawing.Point(778, 210)
        Me.coCBilletSubcat.MaxLength = 10
        Me.coCBilletSubcat.Name = "coCBilletSubcat"
        Me.coCBilletSubcat.Size = New System.Drawing.Size(174, 26)
        Me.coCBilletSubcat.TabIndex = 77
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label374.Location = New System.Drawing.Point(776, 193)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(146, 14)
        Me.Label374.TabIndex = 76
        Me.Label374.Text = "21. Billet Subcategory (if any)"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label375.Location = New System.Drawing.Point(473, 193)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(111, 14)
        Me.Label375.TabIndex = 72
        Me.Label375.Text = "20. Physical Readiness"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label376.Location = New System.Drawing.Point(239, 210)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(77, 14)
        Me.Label376.TabIndex = 67
        Me.Label376.Text = "18. Concurrent"
        '
        'cbCConcurrent
        '
        Me.cbCConcurrent.AutoSize = True
        Me.cbCConcurrent.Location = New System.Drawing.Point(336, 210)
        Me.cbCConcurrent.Name = "cbCConcurrent"
        Me.cbCConcurrent.Size = New System.Drawing.Size(15, 14)
        Me.cbCConcurrent.TabIndex = 68
        Me.cbCConcurrent.UseVisualStyleBackColor = True
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label377.Location = New System.Drawing.Point(117, 210)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(59, 14)
        Me.Label377.TabIndex = 65
        Me.Label377.Text = "17. Regular"
        '
        'cbCRegular
        '
        Me.cbCRegular.AutoSize = True
        Me.cbCRegular.Location = New System.Drawing.Point(190, 210)
        Me.cbCRegular.Name = "cbCRegular"
        Me.cbCRegular.Size = New System.Drawing.Size(15, 14)
        Me.cbCRegular.TabIndex = 66
        Me.cbCRegular.UseVisualStyleBackColor = True
        '
        'cbCNOB
        '
        Me.cbCNOB.AutoSize = True
        Me.cbCNOB.Location = New System.Drawing.Point(75, 210)
        Me.cbCNOB.Name = "cbCNOB"
        Me.cbCNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbCNOB.TabIndex = 62
        Me.cbCNOB.UseVisualStyleBackColor = True
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label380.Location = New System.Drawing.Point(2, 193)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(88, 28)
        Me.Label380.TabIndex = 61
        Me.Label380.Text = "16. Not Observed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Report"
        '
        'dteCToDate
        '
        Me.dteCToDate.CustomFormat = " "
        Me.dteCToDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteCToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteCToDate.Location = New System.Drawing.Point(799, 152)
        Me.dteCToDate.Name = "dteCToDate"
        Me.dteCToDate.Size = New System.Drawing.Size(119, 26)
        Me.dteCToDate.TabIndex = 59
        '
        'dteCFromDate
        '
        Me.dteCFromDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dteCFromDate.CustomFormat = " "
        Me.dteCFromDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteCFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteCFromDate.Location = New System.Drawing.Point(585, 152)
        Me.dteCFromDate.Name = "dteCFromDate"
        Me.dteCFromDate.Size = New System.Drawing.Size(119, 26)
        Me.dteCFromDate.TabIndex = 57
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label381.Location = New System.Drawing.Point(752, 162)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(41, 14)
        Me.Label381.TabIndex = 58
        Me.Label381.Text = "15. To:"
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label382.Location = New System.Drawing.Point(508, 162)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(53, 14)
        Me.Label382.TabIndex = 56
        Me.Label382.Text = "14. From:"
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label384.Location = New System.Drawing.Point(406, 160)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(57, 14)
        Me.Label384.TabIndex = 52
        Me.Label384.Text = "13. Special"
        '
        'cbCSpecial
        '
        Me.cbCSpecial.AutoSize = True
        Me.cbCSpecial.Location = New System.Drawing.Point(469, 160)
        Me.cbCSpecial.Name = "cbCSpecial"
        Me.cbCSpecial.Size = New System.Drawing.Size(15, 14)
        Me.cbCSpecial.TabIndex = 53
        Me.cbCSpecial.UseVisualStyleBackColor = True
        '
        'cbCFrocking
        '
        Me.cbCFrocking.AutoSize = True
        Me.cbCFrocking.Location = New System.Drawing.Point(368, 160)
        Me.cbCFrocking.Name = "cbCFrocking"
        Me.cbCFrocking.Size = New System.Drawing.Size(15, 14)
        Me.cbCFrocking.TabIndex = 51
        Me.cbCFrocking.UseVisualStyleBackColor = True
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label387.Location = New System.Drawing.Point(267, 151)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(95, 28)
        Me.Label387.TabIndex = 49
        Me.Label387.Text = "12. Detachment of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reporting Senior"
        '
        'cbCDetInd
        '
        Me.cbCDetInd.AutoSize = True
        Me.cbCDetInd.Location = New System.Drawing.Point(242, 160)
        Me.cbCDetInd.Name = "cbCDetInd"
        Me.cbCDetInd.Size = New System.Drawing.Size(15, 14)
        Me.cbCDetInd.TabIndex = 50
        Me.cbCDetInd.UseVisualStyleBackColor = True
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label390.Location = New System.Drawing.Point(156, 151)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(82, 28)
        Me.Label390.TabIndex = 47
        Me.Label390.Text = "11. Detachment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Individual"
        '
        'lblCPeriodic
        '
        Me.lblCPeriodic.AutoSize = True
        Me.lblCPeriodic.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPeriodic.Location = New System.Drawing.Point(64, 160)
        Me.lblCPeriodic.Name = "lblCPeriodic"
        Me.lblCPeriodic.Size = New System.Drawing.Size(63, 14)
        Me.lblCPeriodic.TabIndex = 46
        Me.lblCPeriodic.Text = "10. Periodic"
        '
        'cbCPeriodic
        '
        Me.cbCPeriodic.AutoSize = True
        Me.cbCPeriodic.Location = New System.Drawing.Point(130, 160)
        Me.cbCPeriodic.Name = "cbCPeriodic"
        Me.cbCPeriodic.Size = New System.Drawing.Size(15, 14)
        Me.cbCPeriodic.TabIndex = 48
        Me.cbCPeriodic.UseVisualStyleBackColor = True
        '
        'lblCRptType
        '
        Me.lblCRptType.AutoSize = True
        Me.lblCRptType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRptType.Location = New System.Drawing.Point(2, 147)
        Me.lblCRptType.Name = "lblCRptType"
        Me.lblCRptType.Size = New System.Drawing.Size(69, 28)
        Me.lblCRptType.TabIndex = 45
        Me.lblCRptType.Text = "Occasion for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report"
        '
        'dteCDateReported
        '
        Me.dteCDateReported.CustomFormat = " "
        Me.dteCDateReported.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteCDateReported.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteCDateReported.Location = New System.Drawing.Point(832, 113)
        Me.dteCDateReported.Name = "dteCDateReported"
        Me.dteCDateReported.Size = New System.Drawing.Size(124, 26)
        Me.dteCDateReported.TabIndex = 43
        '
        'lblCDateReported
        '
        Me.lblCDateReported.AutoSize = True
        Me.lblCDateReported.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDateReported.Location = New System.Drawing.Point(830, 92)
        Me.lblCDateReported.Name = "lblCDateReported"
        Me.lblCDateReported.Size = New System.Drawing.Size(86, 14)
        Me.lblCDateReported.TabIndex = 42
        Me.lblCDateReported.Text = "9. Date Reported"
        '
        'coCPromotionStatus
        '
        Me.coCPromotionStatus.DropDownWidth = 116
        Me.coCPromotionStatus.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCPromotionStatus.FormattingEnabled = True
        Me.coCPromotionStatus.IntegralHeight = False
        Me.coCPromotionStatus.Location = New System.Drawing.Point(700, 113)
        Me.coCPromotionStatus.MaxLength = 8
        Me.coCPromotionStatus.Name = "coCPromotionStatus"
        Me.coCPromotionStatus.Size = New System.Drawing.Size(116, 26)
        Me.coCPromotionStatus.TabIndex = 40
        '
        'lblCPromotionStatus
        '
        Me.lblCPromotionStatus.AutoSize = True
        Me.lblCPromotionStatus.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPromotionStatus.Location = New System.Drawing.Point(697, 92)
        Me.lblCPromotionStatus.Name = "lblCPromotionStatus"
        Me.lblCPromotionStatus.Size = New System.Drawing.Size(100, 14)
        Me.lblCPromotionStatus.TabIndex = 39
        Me.lblCPromotionStatus.Text = "8. Promotion Status"
        '
        'lblCShipStation
        '
        Me.lblCShipStation.AutoSize = True
        Me.lblCShipStation.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCShipStation.Location = New System.Drawing.Point(368, 92)
        Me.lblCShipStation.Name = "lblCShipStation"
        Me.lblCShipStation.Size = New System.Drawing.Size(75, 14)
        Me.lblCShipStation.TabIndex = 36
        Me.lblCShipStation.Text = "7. Ship/Station"
        '
        'lblCUIC
        '
        Me.lblCUIC.AutoSize = True
        Me.lblCUIC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCUIC.Location = New System.Drawing.Point(239, 92)
        Me.lblCUIC.Name = "lblCUIC"
        Me.lblCUIC.Size = New System.Drawing.Size(38, 14)
        Me.lblCUIC.TabIndex = 33
        Me.lblCUIC.Text = "6. UIC"
        '
        'cbCATADSW
        '
        Me.cbCATADSW.AutoSize = True
        Me.cbCATADSW.Location = New System.Drawing.Point(170, 113)
        Me.cbCATADSW.Name = "cbCATADSW"
        Me.cbCATADSW.Size = New System.Drawing.Size(15, 14)
        Me.cbCATADSW.TabIndex = 31
        Me.cbCATADSW.UseVisualStyleBackColor = True
        '
        'cbCInactive
        '
        Me.cbCInactive.AutoSize = True
        Me.cbCInactive.Location = New System.Drawing.Point(111, 113)
        Me.cbCInactive.Name = "cbCInactive"
        Me.cbCInactive.Size = New System.Drawing.Size(15, 14)
        Me.cbCInactive.TabIndex = 29
        Me.cbCInactive.UseVisualStyleBackColor = True
        '
        'cbCTAR
        '
        Me.cbCTAR.AutoSize = True
        Me.cbCTAR.Location = New System.Drawing.Point(64, 113)
        Me.cbCTAR.Name = "cbCTAR"
        Me.cbCTAR.Size = New System.Drawing.Size(15, 14)
        Me.cbCTAR.TabIndex = 27
        Me.cbCTAR.UseVisualStyleBackColor = True
        '
        'cbCActive
        '
        Me.cbCActive.AutoSize = True
        Me.cbCActive.Location = New System.Drawing.Point(26, 113)
        Me.cbCActive.Name = "cbCActive"
        Me.cbCActive.Size = New System.Drawing.Size(15, 14)
        Me.cbCActive.TabIndex = 25
        Me.cbCActive.UseVisualStyleBackColor = True
        '
        'lblCType1
        '
        Me.lblCType1.AutoSize = True
        Me.lblCType1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCType1.Location = New System.Drawing.Point(4, 93)
        Me.lblCType1.Name = "lblCType1"
        Me.lblCType1.Size = New System.Drawing.Size(16, 14)
        Me.lblCType1.TabIndex = 23
        Me.lblCType1.Text = "5."
        '
        'mbCSocSecNm
        '
        Me.mbCSocSecNm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbCSocSecNm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mbCSocSecNm.Location = New System.Drawing.Point(828, 58)
        Me.mbCSocSecNm.Mask = "000-00-0000"
        Me.mbCSocSecNm.Name = "mbCSocSecNm"
        Me.mbCSocSecNm.Size = New System.Drawing.Size(124, 26)
        Me.mbCSocSecNm.TabIndex = 20
        Me.mbCSocSecNm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCSocSecNm1
        '
        Me.lblCSocSecNm1.AutoSize = True
        Me.lblCSocSecNm1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSocSecNm1.Location = New System.Drawing.Point(830, 40)
        Me.lblCSocSecNm1.Name = "lblCSocSecNm1"
        Me.lblCSocSecNm1.Size = New System.Drawing.Size(37, 14)
        Me.lblCSocSecNm1.TabIndex = 19
        Me.lblCSocSecNm1.Text = "4. SSN"
        '
        'lblCDesig1
        '
        Me.lblCDesig1.AutoSize = True
        Me.lblCDesig1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDesig1.Location = New System.Drawing.Point(682, 40)
        Me.lblCDesig1.Name = "lblCDesig1"
        Me.lblCDesig1.Size = New System.Drawing.Size(74, 14)
        Me.lblCDesig1.TabIndex = 16
        Me.lblCDesig1.Text = "3. Designation"
        '
        'lblCRate1
        '
        Me.lblCRate1.AutoSize = True
        Me.lblCRate1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRate1.Location = New System.Drawing.Point(574, 40)
        Me.lblCRate1.Name = "lblCRate1"
        Me.lblCRate1.Size = New System.Drawing.Size(49, 14)
        Me.lblCRate1.TabIndex = 13
        Me.lblCRate1.Text = "2. Rating"
        '
        'lblCName1
        '
        Me.lblCName1.AutoSize = True
        Me.lblCName1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCName1.Location = New System.Drawing.Point(3, 40)
        Me.lblCName1.Name = "lblCName1"
        Me.lblCName1.Size = New System.Drawing.Size(151, 14)
        Me.lblCName1.TabIndex = 6
        Me.lblCName1.Text = "1. Name (Last, First MI Suffix)"
        '
        'lblCRpt1
        '
        Me.lblCRpt1.AutoSize = True
        Me.lblCRpt1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCRpt1.Location = New System.Drawing.Point(2, 7)
        Me.lblCRpt1.Name = "lblCRpt1"
        Me.lblCRpt1.Size = New System.Drawing.Size(283, 19)
        Me.lblCRpt1.TabIndex = 0
        Me.lblCRpt1.Text = "Evaluation && Counseling Record (E7-E9)"
        '
        'LineShape42
        '
        Me.LineShape42.BackColor = System.Drawing.Color.Black
        Me.LineShape42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape42.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape42.Location = New System.Drawing.Point(959, 35)
        Me.LineShape42.Name = "LineShape42"
        Me.LineShape42.Size = New System.Drawing.Size(2, 1515)
        Me.LineShape42.TabIndex = 21
        '
        'LineShape41
        '
        Me.LineShape41.BackColor = System.Drawing.Color.Black
        Me.LineShape41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape41.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape41.Location = New System.Drawing.Point(0, 35)
        Me.LineShape41.Name = "LineShape41"
        Me.LineShape41.Size = New System.Drawing.Size(960, 2)
        Me.LineShape41.TabIndex = 5
        '
        'LineShape30
        '
        Me.LineShape30.BackColor = System.Drawing.Color.Black
        Me.LineShape30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape30.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape30.Location = New System.Drawing.Point(0, 678)
        Me.LineShape30.Name = "LineShape30"
        Me.LineShape30.Size = New System.Drawing.Size(960, 2)
        Me.LineShape30.TabIndex = 127
        '
        'LineShape28
        '
        Me.LineShape28.BackColor = System.Drawing.Color.Black
        Me.LineShape28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape28.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape28.Location = New System.Drawing.Point(758, 578)
        Me.LineShape28.Name = "LineShape28"
        Me.LineShape28.Size = New System.Drawing.Size(2, 57)
        Me.LineShape28.TabIndex = 119
        '
        'LineShape27
        '
        Me.LineShape27.BackColor = System.Drawing.Color.Black
        Me.LineShape27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape27.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape27.Location = New System.Drawing.Point(527, 578)
        Me.LineShape27.Name = "LineShape27"
        Me.LineShape27.Size = New System.Drawing.Size(2, 57)
        Me.LineShape27.TabIndex = 113
        '
        'LineShape26
        '
        Me.LineShape26.BackColor = System.Drawing.Color.Black
        Me.LineShape26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape26.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape26.Location = New System.Drawing.Point(385, 578)
        Me.LineShape26.Name = "LineShape26"
        Me.LineShape26.Size = New System.Drawing.Size(2, 57)
        Me.LineShape26.TabIndex = 110
        '
        'LineShape23
        '
        Me.LineShape23.BackColor = System.Drawing.Color.Black
        Me.LineShape23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape23.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape23.Location = New System.Drawing.Point(0, 578)
        Me.LineShape23.Name = "LineShape23"
        Me.LineShape23.Size = New System.Drawing.Size(960, 2)
        Me.LineShape23.TabIndex = 108
        '
        'LineShape22
        '
        Me.LineShape22.BackColor = System.Drawing.Color.Black
        Me.LineShape22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape22.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape22.Location = New System.Drawing.Point(0, 424)
        Me.LineShape22.Name = "LineShape22"
        Me.LineShape22.Size = New System.Drawing.Size(960, 2)
        Me.LineShape22.TabIndex = 103
        '
        'LineShape21
        '
        Me.LineShape21.BackColor = System.Drawing.Color.Black
        Me.LineShape21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape21.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape21.Location = New System.Drawing.Point(281, 243)
        Me.LineShape21.Name = "LineShape21"
        Me.LineShape21.Size = New System.Drawing.Size(2, 58)
        Me.LineShape21.TabIndex = 84
        '
        'LineShape20
        '
        Me.LineShape20.BackColor = System.Drawing.Color.Black
        Me.LineShape20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape20.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape20.Location = New System.Drawing.Point(384, 243)
        Me.LineShape20.Name = "LineShape20"
        Me.LineShape20.Size = New System.Drawing.Size(2, 58)
        Me.LineShape20.TabIndex = 88
        '
        'LineShape19
        '
        Me.LineShape19.BackColor = System.Drawing.Color.Black
        Me.LineShape19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape19.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape19.Location = New System.Drawing.Point(493, 243)
        Me.LineShape19.Name = "LineShape19"
        Me.LineShape19.Size = New System.Drawing.Size(2, 58)
        Me.LineShape19.TabIndex = 90
        '
        'LineShape18
        '
        Me.LineShape18.BackColor = System.Drawing.Color.Black
        Me.LineShape18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape18.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape18.Location = New System.Drawing.Point(729, 243)
        Me.LineShape18.Name = "LineShape18"
        Me.LineShape18.Size = New System.Drawing.Size(2, 58)
        Me.LineShape18.TabIndex = 93
        '
        'LineShape17
        '
        Me.LineShape17.BackColor = System.Drawing.Color.Black
        Me.LineShape17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape17.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape17.Location = New System.Drawing.Point(826, 243)
        Me.LineShape17.Name = "LineShape17"
        Me.LineShape17.Size = New System.Drawing.Size(2, 58)
        Me.LineShape17.TabIndex = 96
        '
        'LineShape16
        '
        Me.LineShape16.BackColor = System.Drawing.Color.Black
        Me.LineShape16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape16.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape16.Location = New System.Drawing.Point(0, 298)
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.Size = New System.Drawing.Size(960, 2)
        Me.LineShape16.TabIndex = 99
        '
        'LineShape15
        '
        Me.LineShape15.BackColor = System.Drawing.Color.Black
        Me.LineShape15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape15.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape15.Location = New System.Drawing.Point(768, 188)
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.Size = New System.Drawing.Size(2, 57)
        Me.LineShape15.TabIndex = 75
        '
        'LineShape14
        '
        Me.LineShape14.BackColor = System.Drawing.Color.Black
        Me.LineShape14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape14.Location = New System.Drawing.Point(461, 188)
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.Size = New System.Drawing.Size(2, 57)
        Me.LineShape14.TabIndex = 71
        '
        'LineShape13
        '
        Me.LineShape13.BackColor = System.Drawing.Color.Black
        Me.LineShape13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape13.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape13.Location = New System.Drawing.Point(101, 188)
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.Size = New System.Drawing.Size(2, 57)
        Me.LineShape13.TabIndex = 63
        '
        'LineShape12
        '
        Me.LineShape12.BackColor = System.Drawing.Color.Black
        Me.LineShape12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape12.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape12.Location = New System.Drawing.Point(0, 243)
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.Size = New System.Drawing.Size(960, 2)
        Me.LineShape12.TabIndex = 78
        '
        'LineShape11
        '
        Me.LineShape11.BackColor = System.Drawing.Color.Black
        Me.LineShape11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape11.Location = New System.Drawing.Point(496, 146)
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.Size = New System.Drawing.Size(2, 43)
        Me.LineShape11.TabIndex = 55
        '
        'LineShape10
        '
        Me.LineShape10.BackColor = System.Drawing.Color.Black
        Me.LineShape10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape10.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape10.Location = New System.Drawing.Point(0, 188)
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.Size = New System.Drawing.Size(960, 2)
        Me.LineShape10.TabIndex = 60
        '
        'LineShape9
        '
        Me.LineShape9.BackColor = System.Drawing.Color.Black
        Me.LineShape9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape9.Location = New System.Drawing.Point(824, 86)
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.Size = New System.Drawing.Size(2, 59)
        Me.LineShape9.TabIndex = 41
        '
        'LineShape8
        '
        Me.LineShape8.BackColor = System.Drawing.Color.Black
        Me.LineShape8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape8.Location = New System.Drawing.Point(692, 86)
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.Size = New System.Drawing.Size(2, 59)
        Me.LineShape8.TabIndex = 38
        '
        'LineShape7
        '
        Me.LineShape7.BackColor = System.Drawing.Color.Black
        Me.LineShape7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape7.Location = New System.Drawing.Point(363, 86)
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.Size = New System.Drawing.Size(2, 59)
        Me.LineShape7.TabIndex = 35
        '
        'LineShape6
        '
        Me.LineShape6.BackColor = System.Drawing.Color.Black
        Me.LineShape6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape6.Location = New System.Drawing.Point(236, 86)
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.Size = New System.Drawing.Size(2, 59)
        Me.LineShape6.TabIndex = 32
        '
        'LineShape5
        '
        Me.LineShape5.BackColor = System.Drawing.Color.Black
        Me.LineShape5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape5.Location = New System.Drawing.Point(812, 35)
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.Size = New System.Drawing.Size(2, 54)
        Me.LineShape5.TabIndex = 18
        '
        'LineShape4
        '
        Me.LineShape4.BackColor = System.Drawing.Color.Black
        Me.LineShape4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape4.Location = New System.Drawing.Point(672, 35)
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.Size = New System.Drawing.Size(2, 54)
        Me.LineShape4.TabIndex = 15
        '
        'LineShape3
        '
        Me.LineShape3.BackColor = System.Drawing.Color.Black
        Me.LineShape3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape3.Location = New System.Drawing.Point(563, 35)
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.Size = New System.Drawing.Size(2, 54)
        Me.LineShape3.TabIndex = 12
        '
        'LineShape2
        '
        Me.LineShape2.BackColor = System.Drawing.Color.Black
        Me.LineShape2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape2.Location = New System.Drawing.Point(0, 145)
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.Size = New System.Drawing.Size(960, 2)
        Me.LineShape2.TabIndex = 44
        '
        'LineShape1
        '
        Me.LineShape1.BackColor = System.Drawing.Color.Black
        Me.LineShape1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape1.Location = New System.Drawing.Point(0, 86)
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.Size = New System.Drawing.Size(960, 2)
        Me.LineShape1.TabIndex = 22
        '
        'tabChief
        '
        Me.tabChief.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.tabChief.Controls.Add(Me.tabCFront)
        Me.tabChief.Controls.Add(Me.tabCBack)
        Me.tabChief.Location = New System.Drawing.Point(3, 27)
        Me.tabChief.Multiline = True
        Me.tabChief.Name = "tabChief"
        Me.tabChief.SelectedIndex = 0
        Me.tabChief.Size = New System.Drawing.Size(1007, 515)
        Me.tabChief.TabIndex = 1
        '
        'NF_Chief
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 559)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tabChief)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "NF_Chief"
        Me.Text = "BELREBEX - Chief Evaluation"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabCBack.ResumeLayout(False)
        Me.tabCBack.PerformLayout()
        Me.tabCFront.ResumeLayout(False)
        Me.tabCFront.PerformLayout()
        Me.tabChief.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
