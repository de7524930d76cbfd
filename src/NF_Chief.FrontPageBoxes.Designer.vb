Partial Class NF_Chief
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.tabCFront.Controls.Add(Me.dteCPhysicalReadiness)
        Me.tabCFront.Controls.Add(Me.Label8)
        Me.tabCFront.Controls.Add(Me.Label7)
        Me.tabCFront.Controls.Add(Me.Label6)
        Me.tabCFront.Controls.Add(Me.Label5)
        Me.tabCFront.Controls.Add(Me.lblBlock29)
        Me.tabCFront.Controls.Add(Me.lblBlock28)
        Me.tabCFront.Controls.Add(Me.Label156)
        Me.tabCFront.Controls.Add(Me.cbCOpsCdr)
        Me.tabCFront.Controls.Add(Me.coCDateCounseled)
        Me.tabCFront.Controls.Add(Me.Label2)
        Me.tabCFront.Controls.Add(Me.Label1)
        Me.tabCFront.Controls.Add(Me.Label278)
        Me.tabCFront.Controls.Add(Me.Label314)
        Me.tabCFront.Controls.Add(Me.Label351)
        Me.tabCFront.Controls.Add(Me.Label356)
        Me.tabCFront.Controls.Add(Me.Label358)
        Me.tabCFront.Controls.Add(Me.Label361)
        Me.tabCFront.Controls.Add(Me.tbCPrimaryDuty)
        Me.tabCFront.Controls.Add(Me.tbCDuties)
        Me.tabCFront.Controls.Add(Me.tbCRSUIC)
        Me.tabCFront.Controls.Add(Me.tbCRSTitle)
        Me.tabCFront.Controls.Add(Me.tbCRSDesig)
        Me.tabCFront.Controls.Add(Me.tbCRSLastName)
        Me.tabCFront.Controls.Add(Me.coCPhysicalReadiness2)
        Me.tabCFront.Controls.Add(Me.tbCShipStation)
        Me.tabCFront.Controls.Add(Me.coCRate)
        Me.tabCFront.Controls.Add(Me.tbCDesig1)
        Me.tabCFront.Controls.Add(Me.tbCUIC)
        Me.tabCFront.Controls.Add(Me.tbCAchievements)
        Me.tabCFront.Controls.Add(Me.Label362)
        Me.tabCFront.Controls.Add(Me.Label363)
        Me.tabCFront.Controls.Add(Me.Label365)
        Me.tabCFront.Controls.Add(Me.Label366)
        Me.tabCFront.Controls.Add(Me.Label367)
        Me.tabCFront.Controls.Add(Me.tbCRSocSecNm)
        Me.tabCFront.Controls.Add(Me.Label368)
        Me.tabCFront.Controls.Add(Me.Label369)
        Me.tabCFront.Controls.Add(Me.Label370)
        Me.tabCFront.Controls.Add(Me.Label371)
        Me.tabCFront.Controls.Add(Me.Label372)
        Me.tabCFront.Controls.Add(Me.Label373)
        Me.tabCFront.Controls.Add(Me.coCBilletSubcat)
        Me.tabCFront.Controls.Add(Me.Label374)
        Me.tabCFront.Controls.Add(Me.Label375)
        Me.tabCFront.Controls.Add(Me.Label376)
        Me.tabCFront.Controls.Add(Me.cbCConcurrent)
        Me.tabCFront.Controls.Add(Me.Label377)
        Me.tabCFront.Controls.Add(Me.cbCRegular)
        Me.tabCFront.Controls.Add(Me.cbCNOB)
        Me.tabCFront.Controls.Add(Me.Label380)
        Me.tabCFront.Controls.Add(Me.dteCToDate)
        Me.tabCFront.Controls.Add(Me.dteCFromDate)
        Me.tabCFront.Controls.Add(Me.Label381)
        Me.tabCFront.Controls.Add(Me.Label382)
        Me.tabCFront.Controls.Add(Me.Label384)
        Me.tabCFront.Controls.Add(Me.cbCSpecial)
        Me.tabCFront.Controls.Add(Me.cbCFrocking)
        Me.tabCFront.Controls.Add(Me.Label387)
        Me.tabCFront.Controls.Add(Me.cbCDetInd)
        Me.tabCFront.Controls.Add(Me.Label390)
        Me.tabCFront.Controls.Add(Me.lblCPeriodic)
        Me.tabCFront.Controls.Add(Me.cbCPeriodic)
        Me.tabCFront.Controls.Add(Me.lblCRptType)
        Me.tabCFront.Controls.Add(Me.dteCDateReported)
        Me.tabCFront.Controls.Add(Me.lblCDateReported)
        Me.tabCFront.Controls.Add(Me.coCPromotionStatus)
        Me.tabCFront.Controls.Add(Me.lblCPromotionStatus)
        Me.tabCFront.Controls.Add(Me.lblCShipStation)
        Me.tabCFront.Controls.Add(Me.lblCUIC)
        Me.tabCFront.Controls.Add(Me.cbCATADSW)
        Me.tabCFront.Controls.Add(Me.cbCInactive)
        Me.tabCFront.Controls.Add(Me.cbCTAR)
        Me.tabCFront.Controls.Add(Me.cbCActive)
        Me.tabCFront.Controls.Add(Me.lblCType1)
        Me.tabCFront.Controls.Add(Me.mbCSocSecNm)
        Me.tabCFront.Controls.Add(Me.lblCSocSecNm1)
        Me.tabCFront.Controls.Add(Me.lblCDesig1)
        Me.tabCFront.Controls.Add(Me.lblCRate1)
        Me.tabCFront.Controls.Add(Me.lblCName1)
        Me.tabCFront.Controls.Add(Me.lblCRpt1)
        Me.tabCFront.Controls.Add(Me.LineShape42)
        Me.tabCFront.Controls.Add(Me.LineShape41)
        Me.tabCFront.Controls.Add(Me.LineShape30)
        Me.tabCFront.Controls.Add(Me.LineShape28)
        Me.tabCFront.Controls.Add(Me.LineShape27)
        Me.tabCFront.Controls.Add(Me.LineShape26)
        Me.tabCFront.Controls.Add(Me.LineShape23)
        Me.tabCFront.Controls.Add(Me.LineShape22)
        Me.tabCFront.Controls.Add(Me.LineShape21)
        Me.tabCFront.Controls.Add(Me.LineShape20)
        Me.tabCFront.Controls.Add(Me.LineShape19)
        Me.tabCFront.Controls.Add(Me.LineShape18)
        Me.tabCFront.Controls.Add(Me.LineShape17)
        Me.tabCFront.Controls.Add(Me.LineShape16)
        Me.tabCFront.Controls.Add(Me.LineShape15)
        Me.tabCFront.Controls.Add(Me.LineShape14)
        Me.tabCFront.Controls.Add(Me.LineShape13)
        Me.tabCFront.Controls.Add(Me.LineShape12)
        Me.tabCFront.Controls.Add(Me.LineShape11)
        Me.tabCFront.Controls.Add(Me.LineShape10)
        Me.tabCFront.Controls.Add(Me.LineShape9)
        Me.tabCFront.Controls.Add(Me.LineShape8)
        Me.tabCFront.Controls.Add(Me.LineShape7)
        Me.tabCFront.Controls.Add(Me.LineShape6)
        Me.tabCFront.Controls.Add(Me.LineShape5)
        Me.tabCFront.Controls.Add(Me.LineShape4)
        Me.tabCFront.Controls.Add(Me.LineShape3)
        Me.tabCFront.Controls.Add(Me.LineShape2)
        Me.tabCFront.Controls.Add(Me.LineShape1)
        Me.tabCFront.Location = New System.Drawing.Point(4, 22)
        Me.tabCFront.Name = "tabCFront"
        Me.tabCFront.Size = New System.Drawing.Size(999, 489)
        Me.tabCFront.TabIndex = 0
        Me.tabCFront.Text = "Front Page"
        '
        'tbCLastName
        '
        Me.tbCLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCLastName.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCLastName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tbCLastName.Location = New System.Drawing.Point(7, 55)
        Me.tbCLastName.MaxLength = 27
        Me.tbCLastName.Name = "tbCLastName"
        Me.tbCLastName.Size = New System.Drawing.Size(198, 26)
        Me.tbCLastName.TabIndex = 7
        '
        'lblCommentError12
        '
        Me.lblCommentError12.AutoSize = True
        Me.lblCommentError12.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError12.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError12.Location = New System.Drawing.Point(523, 1480)
        Me.lblCommentError12.Name = "lblCommentError12"
        Me.lblCommentError12.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError12.TabIndex = 178
        Me.lblCommentError12.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError12.Visible = False
        '
        'lblCommentError11
        '
        Me.lblCommentError11.AutoSize = True
        Me.lblCommentError11.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError11.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError11.Location = New System.Drawing.Point(521, 1407)
        Me.lblCommentError11.Name = "lblCommentError11"
        Me.lblCommentError11.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError11.TabIndex = 176
        Me.lblCommentError11.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError11.Visible = False
        '
        'lblCommentError9
        '
        Me.lblCommentError9.AutoSize = True
        Me.lblCommentError9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError9.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError9.Location = New System.Drawing.Point(521, 1253)
        Me.lblCommentError9.Name = "lblCommentError9"
        Me.lblCommentError9.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError9.TabIndex = 165
        Me.lblCommentError9.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError9.Visible = False
        '
        'lblCommentError8
        '
        Me.lblCommentError8.AutoSize = True
        Me.lblCommentError8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError8.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError8.Location = New System.Drawing.Point(521, 1185)
        Me.lblCommentError8.Name = "lblCommentError8"
        Me.lblCommentError8.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError8.TabIndex = 163
        Me.lblCommentError8.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError8.Visible = False
        '
        'lblCommentError6
        '
        Me.lblCommentError6.AutoSize = True
        Me.lblCommentError6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError6.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError6.Location = New System.Drawing.Point(521, 1047)
        Me.lblCommentError6.Name = "lblCommentError6"
        Me.lblCommentError6.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError6.TabIndex = 152
        Me.lblCommentError6.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError6.Visible = False
        '
        'lblCommentError5
        '
        Me.lblCommentError5.AutoSize = True
        Me.lblCommentError5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError5.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError5.Location = New System.Drawing.Point(521, 975)
        Me.lblCommentError5.Name = "lblCommentError5"
        Me.lblCommentError5.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError5.TabIndex = 150
        Me.lblCommentError5.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError5.Visible = False
        '
        'lblCommentError3
        '
        Me.lblCommentError3.AutoSize = True
        Me.lblCommentError3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError3.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError3.Location = New System.Drawing.Point(521, 811)
        Me.lblCommentError3.Name = "lblCommentError3"
        Me.lblCommentError3.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError3.TabIndex = 139
        Me.lblCommentError3.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError3.Visible = False
        '
        'lblCommentError2
        '
        Me.lblCommentError2.AutoSize = True
        Me.lblCommentError2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError2.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError2.Location = New System.Drawing.Point(521, 747)
        Me.lblCommentError2.Name = "lblCommentError2"
        Me.lblCommentError2.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError2.TabIndex = 137
        Me.lblCommentError2.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError2.Visible = False
        '
        'tbCFirstName
        '
        Me.tbCFirstName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCFirstName.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCFirstName.Location = New System.Drawing.Point(213, 55)
        Me.tbCFirstName.MaxLength = 27
        Me.tbCFirstName.Name = "tbCFirstName"
        Me.tbCFirstName.Size = New System.Drawing.Size(204, 26)
        Me.tbCFirstName.TabIndex = 9
        '
        'tbCCounselerLN
        '
        Me.tbCCounselerLN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCCounselerLN.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCCounselerLN.Location = New System.Drawing.Point(535, 603)
        Me.tbCCounselerLN.MaxLength = 15
        Me.tbCCounselerLN.Name = "tbCCounselerLN"
        Me.tbCCounselerLN.Size = New System.Drawing.Size(111, 26)
        Me.tbCCounselerLN.TabIndex = 115
        '
        'tbCCounselerFI
        '
        Me.tbCCounselerFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCCounselerFI.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbCCounselerFI.Location = New System.Drawing.Point(658, 603)
        Me.tbCCounselerFI.MaxLength = 1
        Me.tbCCounselerFI.Name = "tbCCounselerFI"
        Me.tbCCounselerFI.Size = New System.Drawing.Size(31, 26)
        Me.tbCCounselerFI.TabIndex = 117
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(644, 615)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 13)
        Me.Label21.TabIndex = 116
        Me.Label21.Text = ","
        '
        'tbCCounseler
        '
        Me.tbCCounseler.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCCounseler.Location = New System.Drawing.Point(701, 8)
        Me.tbCCounseler.MaxLength = 20
        Me.tbCCounseler.Name = "tbCCounseler"
        Me.tbCCounseler.Size = New System.Drawing.Size(176, 13)
        Me.tbCCounseler.TabIndex = 4
        Me.tbCCounseler.Visible = False
        '
        'tbCCounselerMI
        '
        Me.tbCCounselerMI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCCounselerMI.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbCCounselerMI.Location = New System.Drawing.Point(703, 603)
        Me.tbCCounselerMI.MaxLength = 3
        Me.tbCCounselerMI.Name = "tbCCounselerMI"
        Me.tbCCounselerMI.Size = New System.Drawing.Size(39, 26)
        Me.tbCCounselerMI.TabIndex = 118
        '
        'tbCParent
        '
        Me.tbCParent.BackColor = System.Drawing.SystemColors.Window
        Me.tbCParent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCParent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCParent.Enabled = False
        Me.tbCParent.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCParent.Location = New System.Drawing.Point(663, 8)
        Me.tbCParent.Name = "tbCParent"
        Me.tbCParent.ReadOnly = True
        Me.tbCParent.Size = New System.Drawing.Size(32, 13)
        Me.tbCParent.TabIndex = 3
        Me.tbCParent.TabStop = False
        Me.tbCParent.Visible = False
        '
        'tbCMbrGrade
        '
        Me.tbCMbrGrade.BackColor = System.Drawing.SystemColors.Window
        Me.tbCMbrGrade.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCMbrGrade.CausesValidation = False
        Me.tbCMbrGrade.Enabled = False
        Me.tbCMbrGrade.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCMbrGrade.Location = New System.Drawing.Point(622, 7)
        Me.tbCMbrGrade.MaxLength = 3
        Me.tbCMbrGrade.Name = "tbCMbrGrade"
        Me.tbCMbrGrade.ReadOnly = True
        Me.tbCMbrGrade.Size = New System.Drawing.Size(32, 13)
        Me.tbCMbrGrade.TabIndex = 2
        Me.tbCMbrGrade.TabStop = False
        Me.tbCMbrGrade.Visible = False
        Me.tbCMbrGrade.WordWrap = False
        '
        'coCRSGrade
        '
        Me.coCRSGrade.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCRSGrade.Location = New System.Drawing.Point(291, 266)
        Me.coCRSGrade.MaxLength = 5
        Me.coCRSGrade.Name = "coCRSGrade"
        Me.coCRSGrade.Size = New System.Drawing.Size(80, 26)
        Me.coCRSGrade.TabIndex = 86
        '
        'tbCReportingSenior
        '
        Me.tbCReportingSenior.BackColor = System.Drawing.SystemColors.Window
        Me.tbCReportingSenior.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCReportingSenior.CausesValidation = False
        Me.tbCReportingSenior.Enabled = False
        Me.tbCReportingSenior.Location = New System.Drawing.Point(368, 7)
        Me.tbCReportingSenior.MaxLength = 18
        Me.tbCReportingSenior.Name = "tbCReportingSenior"
        Me.tbCReportingSenior.ReadOnly = True
        Me.tbCReportingSenior.Size = New System.Drawing.Size(248, 13)
        Me.tbCReportingSenior.TabIndex = 1
        Me.tbCReportingSenior.TabStop = False
        Me.tbCReportingSenior.Visible = False
        Me.tbCReportingSenior.WordWrap = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(205, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = ","
        '
        'tbCSuffix
        '
        Me.tbCSuffix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSuffix.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCSuffix.Location = New System.Drawing.Point(469, 55)
        Me.tbCSuffix.MaxLength = 10
        Me.tbCSuffix.Name = "tbCSuffix"
        Me.tbCSuffix.Size = New System.Drawing.Size(88, 26)
        Me.tbCSuffix.TabIndex = 11
        '
        'tbCMI
        '
        Me.tbCMI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCMI.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCMI.Location = New System.Drawing.Point(420, 55)
        Me.tbCMI.MaxLength = 3
        Me.tbCMI.Name = "tbCMI"
        Me.tbCMI.Size = New System.Drawing.Size(44, 26)
        Me.tbCMI.TabIndex = 10
        '
        'LineShape25
        '
        Me.LineShape25.BackColor = System.Drawing.Color.Black
        Me.LineShape25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape25.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape25.Location = New System.Drawing.Point(0, 634)
        Me.LineShape25.Name = "LineShape25"
        Me.LineShape25.Size = New System.Drawing.Size(960, 4)
        Me.LineShape25.TabIndex = 121
        '
        'LineShape32
        '
        Me.LineShape32.BackColor = System.Drawing.Color.Black
        Me.LineShape32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape32.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape32.Location = New System.Drawing.Point(377, 634)
        Me.LineShape32.Name = "LineShape32"
        Me.LineShape32.Size = New System.Drawing.Size(2, 915)
        Me.LineShape32.TabIndex = 125
        '
        'LineShape38
        '
        Me.LineShape38.BackColor = System.Drawing.Color.Black
        Me.LineShape38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape38.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape38.Location = New System.Drawing.Point(42, 1332)
        Me.LineShape38.Name = "LineShape38"
        Me.LineShape38.Size = New System.Drawing.Size(918, 2)
        Me.LineShape38.TabIndex = 167
        '
        'cbCMis
        '
        Me.cbCMis.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbCMis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCMis.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMis.Location = New System.Drawing.Point(331, 1524)
        Me.cbCMis.MaxLength = 3
        Me.cbCMis.Name = "cbCMis"
        Me.cbCMis.ReadOnly = True
        Me.cbCMis.Size = New System.Drawing.Size(46, 26)
        Me.cbCMis.TabIndex = 172
        Me.cbCMis.TabStop = False
        Me.cbCMis.WordWrap = False
        '
        'cbCProf
        '
        Me.cbCProf.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbCProf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCProf.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCProf.Location = New System.Drawing.Point(331, 1306)
        Me.cbCProf.MaxLength = 3
        Me.cbCProf.Name = "cbCProf"
        Me.cbCProf.ReadOnly = True
        Me.cbCProf.Size = New System.Drawing.Size(46, 26)
        Me.cbCProf.TabIndex = 159
        Me.cbCProf.TabStop = False
        Me.cbCProf.WordWrap = False
        '
        'LineShape40
        '
        Me.LineShape40.BackColor = System.Drawing.Color.Black
        Me.LineShape40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape40.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape40.Location = New System.Drawing.Point(0, 1550)
        Me.LineShape40.Name = "LineShape40"
        Me.LineShape40.Size = New System.Drawing.Size(960, 2)
        Me.LineShape40.TabIndex = 179
        '
        'LineShape37
        '
        Me.LineShape37.BackColor = System.Drawing.Color.Black
        Me.LineShape37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape37.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape37.Location = New System.Drawing.Point(0, 1114)
        Me.LineShape37.Name = "LineShape37"
        Me.LineShape37.Size = New System.Drawing.Size(960, 2)
        Me.LineShape37.TabIndex = 153
        '
        'cbCTac
        '
        Me.cbCTac.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbCTac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCTac.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTac.Location = New System.Drawing.Point(331, 1088)
        Me.cbCTac.MaxLength = 3
        Me.cbCTac.Name = "cbCTac"
        Me.cbCTac.ReadOnly = True
        Me.cbCTac.Size = New System.Drawing.Size(46, 26)
        Me.cbCTac.TabIndex = 146
        Me.cbCTac.TabStop = False
        Me.cbCTac.WordWrap = False
        '
        'LineShape36
        '
        Me.LineShape36.BackColor = System.Drawing.Color.Black
        Me.LineShape36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape36.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape36.Location = New System.Drawing.Point(42, 896)
        Me.LineShape36.Name = "LineShape36"
        Me.LineShape36.Size = New System.Drawing.Size(918, 2)
        Me.LineShape36.TabIndex = 141
        '
        'cbCLead
        '
        Me.cbCLead.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbCLead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCLead.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCLead.Location = New System.Drawing.Point(331, 870)
        Me.cbCLead.MaxLength = 3
        Me.cbCLead.Name = "cbCLead"
        Me.cbCLead.ReadOnly = True
        Me.cbCLead.Size = New System.Drawing.Size(46, 26)
        Me.cbCLead.TabIndex = 133
        Me.cbCLead.TabStop = False
        Me.cbCLead.WordWrap = False
        '
        'LineShape35
        '
        Me.LineShape35.BackColor = System.Drawing.Color.Black
        Me.LineShape35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape35.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape35.Location = New System.Drawing.Point(42, 678)
        Me.LineShape35.Name = "LineShape35"
        Me.LineShape35.Size = New System.Drawing.Size(2, 872)
        Me.LineShape35.TabIndex = 128
        '
        'LineShape31
        '
        Me.LineShape31.BackColor = System.Drawing.Color.Black
        Me.LineShape31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape31.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape31.Location = New System.Drawing.Point(207, 635)
        Me.LineShape31.Name = "LineShape31"
        Me.LineShape31.Size = New System.Drawing.Size(2, 915)
        Me.LineShape31.TabIndex = 123
        '
        'tbCTraitBlockNum1
        '
        Me.tbCTraitBlockNum1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockNum1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockNum1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockNum1.Location = New System.Drawing.Point(42, 679)
        Me.tbCTraitBlockNum1.MaxLength = 3
        Me.tbCTraitBlockNum1.Name = "tbCTraitBlockNum1"
        Me.tbCTraitBlockNum1.ReadOnly = True
        Me.tbCTraitBlockNum1.Size = New System.Drawing.Size(36, 15)
        Me.tbCTraitBlockNum1.TabIndex = 530
        Me.tbCTraitBlockNum1.TabStop = False
        Me.tbCTraitBlockNum1.WordWrap = False
        '
        'lblCommentError10
        '
        Me.lblCommentError10.AutoSize = True
        Me.lblCommentError10.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError10.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError10.Location = New System.Drawing.Point(521, 1339)
        Me.lblCommentError10.Name = "lblCommentError10"
        Me.lblCommentError10.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError10.TabIndex = 174
        Me.lblCommentError10.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError10.Visible = False
        '
        'lblCommentError7
        '
        Me.lblCommentError7.AutoSize = True
        Me.lblCommentError7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError7.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError7.Location = New System.Drawing.Point(521, 1120)
        Me.lblCommentError7.Name = "lblCommentError7"
        Me.lblCommentError7.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError7.TabIndex = 161
        Me.lblCommentError7.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError7.Visible = False
        '
        'lblCommentError4
        '
        Me.lblCommentError4.AutoSize = True
        Me.lblCommentError4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError4.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError4.Location = New System.Drawing.Point(521, 901)
        Me.lblCommentError4.Name = "lblCommentError4"
        Me.lblCommentError4.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError4.TabIndex = 148
        Me.lblCommentError4.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError4.Visible = False
        '
        'lblCommentError1
        '
        Me.lblCommentError1.AutoSize = True
        Me.lblCommentError1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError1.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError1.Location = New System.Drawing.Point(521, 680)
        Me.lblCommentError1.Name = "lblCommentError1"
        Me.lblCommentError1.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError1.TabIndex = 135
        Me.lblCommentError1.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError1.Visible = False
        '
        'coCMISTraitGd
        '
        Me.coCMISTraitGd.DropDownWidth = 146
        Me.coCMISTraitGd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCMISTraitGd.FormattingEnabled = True
        Me.coCMISTraitGd.Location = New System.Drawing.Point(219, 1336)
        Me.coCMISTraitGd.MaxLength = 146
        Me.coCMISTraitGd.Name = "coCMISTraitGd"
        Me.coCMISTraitGd.Size = New System.Drawing.Size(146, 23)
        Me.coCMISTraitGd.TabIndex = 170
        Me.coCMISTraitGd.Text = "Select Performance Grade"
        '
        'coCPROFTraitGd
        '
        Me.coCPROFTraitGd.DropDownWidth = 146
        Me.coCPROFTraitGd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCPROFTraitGd.FormattingEnabled = True
        Me.coCPROFTraitGd.Location = New System.Drawing.Point(219, 1119)
        Me.coCPROFTraitGd.MaxLength = 146
        Me.coCPROFTraitGd.Name = "coCPROFTraitGd"
        Me.coCPROFTraitGd.Size = New System.Drawing.Size(146, 23)
        Me.coCPROFTraitGd.TabIndex = 157
        Me.coCPROFTraitGd.Text = "Select Performance Grade"
        '
        'coCTACTraitGd
        '
        Me.coCTACTraitGd.DropDownWidth = 146
        Me.coCTACTraitGd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCTACTraitGd.FormattingEnabled = True
        Me.coCTACTraitGd.Location = New System.Drawing.Point(219, 901)
        Me.coCTACTraitGd.MaxLength = 146
        Me.coCTACTraitGd.Name = "coCTACTraitGd"
        Me.coCTACTraitGd.Size = New System.Drawing.Size(143, 23)
        Me.coCTACTraitGd.TabIndex = 144
        Me.coCTACTraitGd.Text = "Select Performance Grade"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox1.Location = New System.Drawing.Point(317, 1557)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(269, 13)
        Me.TextBox1.TabIndex = 181
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "CUI When Filled In - Previous Editions are Obsolete"
        '
        'tbCMisTraitDn
        '
        Me.tbCMisTraitDn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCMisTraitDn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCMisTraitDn.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCMisTraitDn.Location = New System.Drawing.Point(207, 1362)
        Me.tbCMisTraitDn.MaxLength = 100
        Me.tbCMisTraitDn.Multiline = True
        Me.tbCMisTraitDn.Name = "tbCMisTraitDn"
        Me.tbCMisTraitDn.ReadOnly = True
        Me.tbCMisTraitDn.Size = New System.Drawing.Size(170, 186)
        Me.tbCMisTraitDn.TabIndex = 171
        Me.tbCMisTraitDn.TabStop = False
        '
        'tbCProfTraitDn
        '
        Me.tbCProfTraitDn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCProfTraitDn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCProfTraitDn.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCProfTraitDn.Location = New System.Drawing.Point(207, 1144)
        Me.tbCProfTraitDn.MaxLength = 100
        Me.tbCProfTraitDn.Multiline = True
        Me.tbCProfTraitDn.Name = "tbCProfTraitDn"
        Me.tbCProfTraitDn.ReadOnly = True
        Me.tbCProfTraitDn.Size = New System.Drawing.Size(170, 186)
        Me.tbCProfTraitDn.TabIndex = 158
        Me.tbCProfTraitDn.TabStop = False
        '
        'tbCTacTraitDn
        '
        Me.tbCTacTraitDn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTacTraitDn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTacTraitDn.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTacTraitDn.Location = New System.Drawing.Point(207, 926)
        Me.tbCTacTraitDn.MaxLength = 100
        Me.tbCTacTraitDn.Multiline = True
        Me.tbCTacTraitDn.Name = "tbCTacTraitDn"
        Me.tbCTacTraitDn.ReadOnly = True
        Me.tbCTacTraitDn.Size = New System.Drawing.Size(170, 186)
        Me.tbCTacTraitDn.TabIndex = 145
        Me.tbCTacTraitDn.TabStop = False
        '
        'tbCLeadTraitDn
        '
        Me.tbCLeadTraitDn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCLeadTraitDn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCLeadTraitDn.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCLeadTraitDn.Location = New System.Drawing.Point(207, 710)
        Me.tbCLeadTraitDn.MaxLength = 100
        Me.tbCLeadTraitDn.Multiline = True
        Me.tbCLeadTraitDn.Name = "tbCLeadTraitDn"
        Me.tbCLeadTraitDn.ReadOnly = True
        Me.tbCLeadTraitDn.Size = New System.Drawing.Size(170, 186)
        Me.tbCLeadTraitDn.TabIndex = 132
        Me.tbCLeadTraitDn.TabStop = False
        '
        'tbCTraitBlockDn4
        '
        Me.tbCTraitBlockDn4.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockDn4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockDn4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTraitBlockDn4.Location = New System.Drawing.Point(42, 1388)
        Me.tbCTraitBlockDn4.MaxLength = 100
        Me.tbCTraitBlockDn4.Multiline = True
        Me.tbCTraitBlockDn4.Name = "tbCTraitBlockDn4"
        Me.tbCTraitBlockDn4.ReadOnly = True
        Me.tbCTraitBlockDn4.Size = New System.Drawing.Size(167, 161)
        Me.tbCTraitBlockDn4.TabIndex = 169
        Me.tbCTraitBlockDn4.TabStop = False
        Me.tbCTraitBlockDn4.WordWrap = False
        '
        'tbCTraitBlockTitle4
        '
        Me.tbCTraitBlockTitle4.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockTitle4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockTitle4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockTitle4.Location = New System.Drawing.Point(42, 1355)
        Me.tbCTraitBlockTitle4.MaxLength = 50
        Me.tbCTraitBlockTitle4.Multiline = True
        Me.tbCTraitBlockTitle4.Name = "tbCTraitBlockTitle4"
        Me.tbCTraitBlockTitle4.ReadOnly = True
        Me.tbCTraitBlockTitle4.Size = New System.Drawing.Size(150, 34)
        Me.tbCTraitBlockTitle4.TabIndex = 168
        Me.tbCTraitBlockTitle4.TabStop = False
        Me.tbCTraitBlockTitle4.WordWrap = False
        '
        'tbCTraitBlockNum4
        '
        Me.tbCTraitBlockNum4.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockNum4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockNum4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockNum4.Location = New System.Drawing.Point(42, 1333)
        Me.tbCTraitBlockNum4.MaxLength = 3
        Me.tbCTraitBlockNum4.Name = "tbCTraitBlockNum4"
        Me.tbCTraitBlockNum4.ReadOnly = True
        Me.tbCTraitBlockNum4.Size = New System.Drawing.Size(36, 15)
        Me.tbCTraitBlockNum4.TabIndex = 540
        Me.tbCTraitBlockNum4.TabStop = False
        Me.tbCTraitBlockNum4.WordWrap = False
        '
        'tbCTraitBlockDn3
        '
        Me.tbCTraitBlockDn3.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockDn3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockDn3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTraitBlockDn3.Location = New System.Drawing.Point(42, 1169)
        Me.tbCTraitBlockDn3.MaxLength = 100
        Me.tbCTraitBlockDn3.Multiline = True
        Me.tbCTraitBlockDn3.Name = "tbCTraitBlockDn3"
        Me.tbCTraitBlockDn3.ReadOnly = True
        Me.tbCTraitBlockDn3.Size = New System.Drawing.Size(167, 161)
        Me.tbCTraitBlockDn3.TabIndex = 156
        Me.tbCTraitBlockDn3.TabStop = False
        Me.tbCTraitBlockDn3.WordWrap = False
        '
        'tbCTraitBlockTitle3
        '
        Me.tbCTraitBlockTitle3.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockTitle3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockTitle3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockTitle3.Location = New System.Drawing.Point(42, 1137)
        Me.tbCTraitBlockTitle3.MaxLength = 50
        Me.tbCTraitBlockTitle3.Multiline = True
        Me.tbCTraitBlockTitle3.Name = "tbCTraitBlockTitle3"
        Me.tbCTraitBlockTitle3.ReadOnly = True
        Me.tbCTraitBlockTitle3.Size = New System.Drawing.Size(150, 34)
        Me.tbCTraitBlockTitle3.TabIndex = 155
        Me.tbCTraitBlockTitle3.TabStop = False
        Me.tbCTraitBlockTitle3.WordWrap = False
        '
        'tbCTraitBlockNum3
        '
        Me.tbCTraitBlockNum3.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockNum3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockNum3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockNum3.Location = New System.Drawing.Point(42, 1115)
        Me.tbCTraitBlockNum3.MaxLength = 3
        Me.tbCTraitBlockNum3.Name = "tbCTraitBlockNum3"
        Me.tbCTraitBlockNum3.ReadOnly = True
        Me.tbCTraitBlockNum3.Size = New System.Drawing.Size(36, 15)
        Me.tbCTraitBlockNum3.TabIndex = 154
        Me.tbCTraitBlockNum3.TabStop = False
        Me.tbCTraitBlockNum3.WordWrap = False
        '
        'tbCTraitBlockDn2
        '
        Me.tbCTraitBlockDn2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockDn2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockDn2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTraitBlockDn2.Location = New System.Drawing.Point(42, 952)
        Me.tbCTraitBlockDn2.MaxLength = 100
        Me.tbCTraitBlockDn2.Multiline = True
        Me.tbCTraitBlockDn2.Name = "tbCTraitBlockDn2"
        Me.tbCTraitBlockDn2.ReadOnly = True
        Me.tbCTraitBlockDn2.Size = New System.Drawing.Size(167, 161)
        Me.tbCTraitBlockDn2.TabIndex = 143
        Me.tbCTraitBlockDn2.TabStop = False
        Me.tbCTraitBlockDn2.WordWrap = False
        '
        'tbCTraitBlockTitle2
        '
        Me.tbCTraitBlockTitle2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockTitle2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockTitle2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockTitle2.Location = New System.Drawing.Point(42, 919)
        Me.tbCTraitBlockTitle2.MaxLength = 50
        Me.tbCTraitBlockTitle2.Multiline = True
        Me.tbCTraitBlockTitle2.Name = "tbCTraitBlockTitle2"
        Me.tbCTraitBlockTitle2.ReadOnly = True
        Me.tbCTraitBlockTitle2.Size = New System.Drawing.Size(150, 34)
        Me.tbCTraitBlockTitle2.TabIndex = 142
        Me.tbCTraitBlockTitle2.TabStop = False
        Me.tbCTraitBlockTitle2.WordWrap = False
        '
        'tbCTraitBlockNum2
        '
        Me.tbCTraitBlockNum2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockNum2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockNum2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockNum2.Location = New System.Drawing.Point(42, 897)
        Me.tbCTraitBlockNum2.MaxLength = 3
        Me.tbCTraitBlockNum2.Name = "tbCTraitBlockNum2"
        Me.tbCTraitBlockNum2.ReadOnly = True
        Me.tbCTraitBlockNum2.Size = New System.Drawing.Size(36, 15)
        Me.tbCTraitBlockNum2.TabIndex = 534
        Me.tbCTraitBlockNum2.TabStop = False
        Me.tbCTraitBlockNum2.WordWrap = False
        '
        'tbCTraitBlockDn1
        '
        Me.tbCTraitBlockDn1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockDn1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockDn1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTraitBlockDn1.Location = New System.Drawing.Point(42, 732)
        Me.tbCTraitBlockDn1.MaxLength = 100
        Me.tbCTraitBlockDn1.Multiline = True
        Me.tbCTraitBlockDn1.Name = "tbCTraitBlockDn1"
        Me.tbCTraitBlockDn1.ReadOnly = True
        Me.tbCTraitBlockDn1.Size = New System.Drawing.Size(167, 161)
        Me.tbCTraitBlockDn1.TabIndex = 130
        Me.tbCTraitBlockDn1.TabStop = False
        Me.tbCTraitBlockDn1.WordWrap = False
        '
        'tbCTraitBlockTitle1
        '
        Me.tbCTraitBlockTitle1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockTitle1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockTitle1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockTitle1.Location = New System.Drawing.Point(42, 698)
        Me.tbCTraitBlockTitle1.MaxLength = 50
        Me.tbCTraitBlockTitle1.Multiline = True
        Me.tbCTraitBlockTitle1.Name = "tbCTraitBlockTitle1"
        Me.tbCTraitBlockTitle1.ReadOnly = True
        Me.tbCTraitBlockTitle1.Size = New System.Drawing.Size(150, 34)
        Me.tbCTraitBlockTitle1.TabIndex = 129
        Me.tbCTraitBlockTitle1.TabStop = False
        Me.tbCTraitBlockTitle1.WordWrap = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(106, 193)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 14)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Type of Report"
        '
        'cbCMISDN3
        '
        Me.cbCMISDN3.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMISDN3.Location = New System.Drawing.Point(398, 1497)
        Me.cbCMISDN3.MaxLength = 400
        Me.cbCMISDN3.Multiline = True
        Me.cbCMISDN3.Name = "cbCMISDN3"
        Me.cbCMISDN3.Size = New System.Drawing.Size(545, 42)
        Me.cbCMISDN3.TabIndex = 177
        '
        'cbCMISDN2
        '
        Me.cbCMISDN2.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMISDN2.Location = New System.Drawing.Point(398, 1432)
        Me.cbCMISDN2.MaxLength = 400
        Me.cbCMISDN2.Multiline = True
        Me.cbCMISDN2.Name = "cbCMISDN2"
        Me.cbCMISDN2.Size = New System.Drawing.Size(545, 42)
        Me.cbCMISDN2.TabIndex = 175
        '
        'cbCMISDN1
        '
        Me.cbCMISDN1.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMISDN1.Location = New System.Drawing.Point(398, 1356)
        Me.cbCMISDN1.MaxLength = 400
        Me.cbCMISDN1.Multiline = True
        Me.cbCMISDN1.Name = "cbCMISDN1"
        Me.cbCMISDN1.Size = New System.Drawing.Size(545, 42)
        Me.cbCMISDN1.TabIndex = 173
        '
        'cbCPROFDN3
        '
        Me.cbCPROFDN3.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCPROFDN3.Location = New System.Drawing.Point(398, 1270)
        Me.cbCPROFDN3.MaxLength = 400
        Me.cbCPROFDN3.Multiline = True
        Me.cbCPROFDN3.Name = "cbCPROFDN3"
        Me.cbCPROFDN3.Size = New System.Drawing.Size(545, 42)
        Me.cbCPROFDN3.TabIndex = 164
        '
        'cbCPROFDN2
        '
        Me.cbCPROFDN2.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCPROFDN2.Location = New System.Drawing.Point(398, 1205)
        Me.cbCPROFDN2.MaxLength = 400
        Me.cbCPROFDN2.Multiline = True
        Me.cbCPROFDN2.Name = "cbCPROFDN2"
        Me.cbCPROFDN2.Size = New System.Drawing.Size(545, 42)
        Me.cbCPROFDN2.TabIndex = 162
        '
        'cbCPROFDN1
        '
        Me.cbCPROFDN1.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCPROFDN1.Location = New System.Drawing.Point(398, 1137)
        Me.cbCPROFDN1.MaxLength = 400
        Me.cbCPROFDN1.Multiline = True
        Me.cbCPROFDN1.Name = "cbCPROFDN1"
        Me.cbCPROFDN1.Size = New System.Drawing.Size(545, 42)
        Me.cbCPROFDN1.TabIndex = 160
        '
        'cbCTACDN3
        '
        Me.cbCTACDN3.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTACDN3.Location = New System.Drawing.Point(398, 1064)
        Me.cbCTACDN3.MaxLength = 400
        Me.cbCTACDN3.Multiline = True
        Me.cbCTACDN3.Name = "cbCTACDN3"
        Me.cbCTACDN3.Size = New System.Drawing.Size(545, 42)
        Me.cbCTACDN3.TabIndex = 151
        '
        'cbCTACDN2
        '
        Me.cbCTACDN2.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTACDN2.Location = New System.Drawing.Point(398, 992)
        Me.cbCTACDN2.MaxLength = 400
        Me.cbCTACDN2.Multiline = True
        Me.cbCTACDN2.Name = "cbCTACDN2"
        Me.cbCTACDN2.Size = New System.Drawing.Size(545, 42)
        Me.cbCTACDN2.TabIndex = 149
        '
        'cbCTACDN1
        '
        Me.cbCTACDN1.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTACDN1.Location = New System.Drawing.Point(398, 916)
        Me.cbCTACDN1.MaxLength = 400
        Me.cbCTACDN1.Multiline = True
        Me.cbCTACDN1.Name = "cbCTACDN1"
        Me.cbCTACDN1.Size = New System.Drawing.Size(545, 42)
        Me.cbCTACDN1.TabIndex = 147
        '
        'cbCLEADDN3
        '
        Me.cbCLEADDN3.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCLEADDN3.Location = New System.Drawing.Point(398, 828)
        Me.cbCLEADDN3.MaxLength = 400
        Me.cbCLEADDN3.Multiline = True
        Me.cbCLEADDN3.Name = "cbCLEADDN3"
        Me.cbCLEADDN3.Size = New System.Drawing.Size(545, 42)
        Me.cbCLEADDN3.TabIndex = 138
        '
        'cbCLEADDN2
        '
        Me.cbCLEADDN2.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCLEADDN2.Location = New System.Drawing.Point(398, 764)
        Me.cbCLEADDN2.MaxLength = 400
        Me.cbCLEADDN2.Multiline = True
        Me.cbCLEADDN2.Name = "cbCLEADDN2"
        Me.cbCLEADDN2.Size = New System.Drawing.Size(545, 42)
        Me.cbCLEADDN2.TabIndex = 136
        '
        'cbCLEADDN1
        '
        Me.cbCLEADDN1.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCLEADDN1.Location = New System.Drawing.Point(398, 698)
        Me.cbCLEADDN1.MaxLength = 400
        Me.cbCLEADDN1.Multiline = True
        Me.cbCLEADDN1.Name = "cbCLEADDN1"
        Me.cbCLEADDN1.Size = New System.Drawing.Size(545, 42)
        Me.cbCLEADDN1.TabIndex = 134
        '
        'coCLEADTraitGd
        '
        Me.coCLEADTraitGd.DropDownWidth = 146
        Me.coCLEADTraitGd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCLEADTraitGd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.coCLEADTraitGd.Location = New System.Drawing.Point(219, 684)
        Me.coCLEADTraitGd.MaxLength = 146
        Me.coCLEADTraitGd.Name = "coCLEADTraitGd"
        Me.coCLEADTraitGd.Size = New System.Drawing.Size(145, 23)
        Me.coCLEADTraitGd.TabIndex = 131
        Me.coCLEADTraitGd.Text = "Select Performance Grade"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(189, 273)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 14)
        Me.Label9.TabIndex = 81
        Me.Label9.Text = ","
        '
        'tbCRSMI
        '
        Me.tbCRSMI.BackColor = System.Drawing.SystemColors.Window
        Me.tbCRSMI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSMI.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRSMI.Location = New System.Drawing.Point(238, 266)
        Me.tbCRSMI.MaxLength = 3
        Me.tbCRSMI.Name = "tbCRSMI"
        Me.tbCRSMI.Size = New System.Drawing.Size(34, 26)
        Me.tbCRSMI.TabIndex = 83
        '
        'tbCRSFI
        '
        Me.tbCRSFI.BackColor = System.Drawing.SystemColors.Window
        Me.tbCRSFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSFI.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRSFI.Location = New System.Drawing.Point(205, 266)
        Me.tbCRSFI.MaxLength = 1
        Me.tbCRSFI.Name = "tbCRSFI"
        Me.tbCRSFI.Size = New System.Drawing.Size(22, 26)
        Me.tbCRSFI.TabIndex = 82
        '
        'dteCPhysicalReadiness
        '
        Me.dteCPhysicalReadiness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dteCPhysicalReadiness.CustomFormat = " "
        Me.dteCPhysicalReadiness.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteCPhysicalReadiness.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteCPhysicalReadiness.Location = New System.Drawing.Point(469, 210)
        Me.dteCPhysicalReadiness.Name = "dteCPhysicalReadiness"
        Me.dteCPhysicalReadiness.Size = New System.Drawing.Size(119, 26)
        Me.dteCPhysicalReadiness.TabIndex = 73
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(144, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 14)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "AT/ADOS/265"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(100, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 14)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "INACT"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(57, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 14)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "TAR"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 14)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "ACT"
        '
        'lblBlock29
        '
        Me.lblBlock29.AutoSize = True
        Me.lblBlock29.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock29.ForeColor = System.Drawing.Color.Red
        Me.lblBlock29.Location = New System.Drawing.Point(508, 450)
        Me.lblBlock29.Name = "lblBlock29"
        Me.lblBlock29.Size = New System.Drawing.Size(406, 15)
        Me.lblBlock29.TabIndex = 105
        Me.lblBlock29.Text = "You are over the 4 Line limit for Block 29. Text over 4 lines will be truncated."
        Me.lblBlock29.Visible = False
        '
        'lblBlock28
        '
        Me.lblBlock28.AutoSize = True
        Me.lblBlock28.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock28.ForeColor = System.Drawing.Color.Red
        Me.lblBlock28.Location = New System.Drawing.Point(508, 314)
        Me.lblBlock28.Name = "lblBlock28"
        Me.lblBlock28.Size = New System.Drawing.Size(406, 15)
        Me.lblBlock28.TabIndex = 101
        Me.lblBlock28.Text = "You are over the 3 Line limit for Block 28. Text over 3 lines will be truncated."
        Me.lblBlock28.Visible = False
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(368, 210)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(62, 14)
        Me.Label156.TabIndex = 69
        Me.Label156.Text = "19. Ops Cdr"
        '
        'cbCOpsCdr
        '
        Me.cbCOpsCdr.AutoSize = True
        Me.cbCOpsCdr.Location = New System.Drawing.Point(436, 210)
        Me.cbCOpsCdr.Name = "cbCOpsCdr"
        Me.cbCOpsCdr.Size = New System.Drawing.Size(15, 14)
        Me.cbCOpsCdr.TabIndex = 70
        Me.cbCOpsCdr.UseVisualStyleBackColor = True
        '
        'coCDateCounseled
        '
        Me.coCDateCounseled.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCDateCounseled.FormattingEnabled = True
        Me.coCDateCounseled.Location = New System.Drawing.Point(395, 602)
        Me.coCDateCounseled.MaxLength = 8
        Me.coCDateCounseled.Name = "coCDateCounseled"
        Me.coCDateCounseled.Size = New System.Drawing.Size(116, 26)
        Me.coCDateCounseled.TabIndex = 112
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 1557)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 14)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "NAVPERS 1616/27 (REV 05-2025)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(499, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 14)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Period of Report"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label278.Location = New System.Drawing.Point(10, 1270)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(16, 135)
        Me.Label278.TabIndex = 166
        Me.Label278.Text = "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "H" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A" &
    "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R"
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.CausesValidation = False
        Me.Label314.Enabled = False
        Me.Label314.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label314.Location = New System.Drawing.Point(11, 827)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(18, 150)
        Me.Label314.TabIndex = 140
        Me.Label314.Text = "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Y"
        Me.Label314.UseMnemonic = False
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label351.Location = New System.Drawing.Point(553, 647)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(178, 15)
        Me.Label351.TabIndex = 126
        Me.Label351.Text = "PERFORMANCE COMMENTS"
        Me.Label351.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label356.Location = New System.Drawing.Point(219, 647)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(148, 15)
        Me.Label356.TabIndex = 124
        Me.Label356.Text = "PERFORMANCE GRADE"
        Me.Label356.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label358.Location = New System.Drawing.Point(23, 647)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(151, 15)
        Me.Label358.TabIndex = 122
        Me.Label358.Text = "PERFORMANCE TRAITS"
        Me.Label358.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label361.Location = New System.Drawing.Point(766, 582)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(177, 14)
        Me.Label361.TabIndex = 120
        Me.Label361.Text = "32. Signature of Individual Counseled"
        '
        'tbCPrimaryDuty
        '
        Me.tbCPrimaryDuty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCPrimaryDuty.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCPrimaryDuty.Location = New System.Drawing.Point(8, 473)
        Me.tbCPrimaryDuty.MaxLength = 14
        Me.tbCPrimaryDuty.Name = "tbCPrimaryDuty"
        Me.tbCPrimaryDuty.Size = New System.Drawing.Size(172, 24)
        Me.tbCPrimaryDuty.TabIndex = 106
        '
        'tbCDuties
        '
        Me.tbCDuties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCDuties.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCDuties.Location = New System.Drawing.Point(12, 474)
        Me.tbCDuties.MaxLength = 600
        Me.tbCDuties.Multiline = True
        Me.tbCDuties.Name = "tbCDuties"
        Me.tbCDuties.Size = New System.Drawing.Size(914, 81)
        Me.tbCDuties.TabIndex = 107
        '
        'tbCRSUIC
        '
        Me.tbCRSUIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRSUIC.Location = New System.Drawing.Point(736, 266)
        Me.tbCRSUIC.MaxLength = 5
        Me.tbCRSUIC.Name = "tbCRSUIC"
        Me.tbCRSUIC.Size = New System.Drawing.Size(84, 26)
        Me.tbCRSUIC.TabIndex = 95
        '
        'tbCRSTitle
        '
        Me.tbCRSTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSTitle.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRSTitle.Location = New System.Drawing.Point(498, 266)
        Me.tbCRSTitle.MaxLength = 14
        Me.tbCRSTitle.Name = "tbCRSTitle"
        Me.tbCRSTitle.Size = New System.Drawing.Size(225, 26)
        Me.tbCRSTitle.TabIndex = 92
        '
        'tbCRSDesig
        '
        Me.tbCRSDesig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSDesig.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
