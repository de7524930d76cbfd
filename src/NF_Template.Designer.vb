Partial Class NF_Template
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NF_Template))
        Me.tbTFolderName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dteTToDate = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.dteTFromDate = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbTATADSW = New System.Windows.Forms.CheckBox
        Me.cbTInactive = New System.Windows.Forms.CheckBox
        Me.cbTTAR = New System.Windows.Forms.CheckBox
        Me.cbTActive = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbTOpsCdr = New System.Windows.Forms.CheckBox
        Me.cbTConcurrent = New System.Windows.Forms.CheckBox
        Me.cbTRegular = New System.Windows.Forms.CheckBox
        Me.cbTNOB = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbTSpecial = New System.Windows.Forms.CheckBox
        Me.cbTFrocking = New System.Windows.Forms.CheckBox
        Me.cbTDetInd = New System.Windows.Forms.CheckBox
        Me.cbTPeriodic = New System.Windows.Forms.CheckBox
        Me.dteTDateReported = New System.Windows.Forms.DateTimePicker
        Me.coTPromotionStatus = New System.Windows.Forms.ComboBox
        Me.tbTShipStation = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbTUIC = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbTSocSecNm = New System.Windows.Forms.MaskedTextBox
        Me.tbTDesig = New System.Windows.Forms.TextBox
        Me.tbTRate = New System.Windows.Forms.TextBox
        Me.tbTName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.coTDateCounseled = New System.Windows.Forms.ComboBox
        Me.tbTCounseler = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.tbTPrimaryDuty = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.tbTDuties = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.tbTAchievements = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.tbTRSocSecNm = New System.Windows.Forms.MaskedTextBox
        Me.tbTRSUIC = New System.Windows.Forms.TextBox
        Me.tbTRSTitle = New System.Windows.Forms.TextBox
        Me.tbTRSDesig = New System.Windows.Forms.TextBox
        Me.tbTRSGrade = New System.Windows.Forms.TextBox
        Me.tbTReportingSenior = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.coTBilletSubcat = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbTPhysicalReadiness = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LineShape32 = New System.Windows.Forms.Label
        Me.LineShape31 = New System.Windows.Forms.Label
        Me.LineShape27 = New System.Windows.Forms.Label
        Me.LineShape26 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.cbTTAC5 = New System.Windows.Forms.CheckBox
        Me.cbTTAC4 = New System.Windows.Forms.CheckBox
        Me.cbTTAC3 = New System.Windows.Forms.CheckBox
        Me.cbTTAC2 = New System.Windows.Forms.CheckBox
        Me.cbTTAC1 = New System.Windows.Forms.CheckBox
        Me.cbTTACNOB = New System.Windows.Forms.CheckBox
        Me.cbTMIS5 = New System.Windows.Forms.CheckBox
        Me.cbTMIS4 = New System.Windows.Forms.CheckBox
        Me.cbTMIS3 = New System.Windows.Forms.CheckBox
        Me.cbTMIS2 = New System.Windows.Forms.CheckBox
        Me.cbTMIS1 = New System.Windows.Forms.CheckBox
        Me.cbTMISNOB = New System.Windows.Forms.CheckBox
        Me.cbTLead5 = New System.Windows.Forms.CheckBox
        Me.cbTLead4 = New System.Windows.Forms.CheckBox
        Me.cbTLead3 = New System.Windows.Forms.CheckBox
        Me.cbTLead2 = New System.Windows.Forms.CheckBox
        Me.cbTLead1 = New System.Windows.Forms.CheckBox
        Me.cbTLeadNOB = New System.Windows.Forms.CheckBox
        Me.cbTTeam5 = New System.Windows.Forms.CheckBox
        Me.cbTTeam4 = New System.Windows.Forms.CheckBox
        Me.cbTTeam3 = New System.Windows.Forms.CheckBox
        Me.cbTTeam2 = New System.Windows.Forms.CheckBox
        Me.cbTTeam1 = New System.Windows.Forms.CheckBox
        Me.cbTTeamNOB = New System.Windows.Forms.CheckBox
        Me.cbTPA5 = New System.Windows.Forms.CheckBox
        Me.cbTPA4 = New System.Windows.Forms.CheckBox
        Me.cbTPA3 = New System.Windows.Forms.CheckBox
        Me.cbTPA2 = New System.Windows.Forms.CheckBox
        Me.cbTPA1 = New System.Windows.Forms.CheckBox
        Me.cbTPANOB = New System.Windows.Forms.CheckBox
        Me.cbTMIL5 = New System.Windows.Forms.CheckBox
        Me.cbTMIL4 = New System.Windows.Forms.CheckBox
        Me.cbTMIL3 = New System.Windows.Forms.CheckBox
        Me.cbTMIL2 = New System.Windows.Forms.CheckBox
        Me.cbTMIL1 = New System.Windows.Forms.CheckBox
        Me.cbTMILNOB = New System.Windows.Forms.CheckBox
        Me.cbTEO5 = New System.Windows.Forms.CheckBox
        Me.cbTEO4 = New System.Windows.Forms.CheckBox
        Me.cbTEO3 = New System.Windows.Forms.CheckBox
        Me.cbTEO2 = New System.Windows.Forms.CheckBox
        Me.cbTEO1 = New System.Windows.Forms.CheckBox
        Me.cbTEONOB = New System.Windows.Forms.CheckBox
        Me.cbTQual5 = New System.Windows.Forms.CheckBox
        Me.cbTQual4 = New System.Windows.Forms.CheckBox
        Me.cbTQual3 = New System.Windows.Forms.CheckBox
        Me.cbTQual2 = New System.Windows.Forms.CheckBox
        Me.cbTQUAL1 = New System.Windows.Forms.CheckBox
        Me.cbTQUALNOB = New System.Windows.Forms.CheckBox
        Me.cbTPROF5 = New System.Windows.Forms.CheckBox
        Me.cbTPROF4 = New System.Windows.Forms.CheckBox
        Me.cbTPROF3 = New System.Windows.Forms.CheckBox
        Me.cbTPROF2 = New System.Windows.Forms.CheckBox
        Me.cbTPROF1 = New System.Windows.Forms.CheckBox
        Me.cbTPROFNOB = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.LineShape14 = New System.Windows.Forms.Label
        Me.LineShape13 = New System.Windows.Forms.Label
        Me.LineShape12 = New System.Windows.Forms.Label
        Me.LineShape11 = New System.Windows.Forms.Label
        Me.LineShape10 = New System.Windows.Forms.Label
        Me.LineShape9 = New System.Windows.Forms.Label
        Me.LineShape8 = New System.Windows.Forms.Label
        Me.LineShape7 = New System.Windows.Forms.Label
        Me.LineShape6 = New System.Windows.Forms.Label
        Me.LineShape5 = New System.Windows.Forms.Label
        Me.LineShape4 = New System.Windows.Forms.Label
        Me.LineShape3 = New System.Windows.Forms.Label
        Me.LineShape2 = New System.Windows.Forms.Label
        Me.LineShape1 = New System.Windows.Forms.Label
        Me.LineShape25 = New System.Windows.Forms.Label
        Me.tbTQualifications = New System.Windows.Forms.TextBox
        Me.tbTComments = New System.Windows.Forms.TextBox
        Me.tbTRater = New System.Windows.Forms.TextBox
        Me.tbTRecommendB = New System.Windows.Forms.TextBox
        Me.tbTRecommendA = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.tbTRSAddress1 = New System.Windows.Forms.TextBox
        Me.mbTRSPhone = New System.Windows.Forms.MaskedTextBox
        Me.mbTRSDSN = New System.Windows.Forms.MaskedTextBox
        Me.coTRSState = New System.Windows.Forms.ComboBox
        Me.mbTRSZipCd = New System.Windows.Forms.MaskedTextBox
        Me.tbTRSAddress2 = New System.Windows.Forms.TextBox
        Me.tbTRSCity = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.LineShape21 = New System.Windows.Forms.Label
        Me.LineShape20 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.tbTRSInfo = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.cbTStatementNo = New System.Windows.Forms.CheckBox
        Me.cbTStatementYes = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.tbTSeniorRater = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.tbTSummaryEP = New System.Windows.Forms.TextBox
        Me.tbTSummaryMP = New System.Windows.Forms.TextBox
        Me.tbTSummaryProm = New System.Windows.Forms.TextBox
        Me.tbTSummaryProg = New System.Windows.Forms.TextBox
        Me.tbTSummarySP = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbTRetentionNo = New System.Windows.Forms.CheckBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.cbTRetentionYes = New System.Windows.Forms.CheckBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.cbTPromRecEP = New System.Windows.Forms.CheckBox
        Me.cbTPromRecMP = New System.Windows.Forms.CheckBox
        Me.cbTPromRecProm = New System.Windows.Forms.CheckBox
        Me.cbTPromRecProg = New System.Windows.Forms.CheckBox
        Me.cbTPromRecSP = New System.Windows.Forms.CheckBox
        Me.cbTPromRecNOB = New System.Windows.Forms.CheckBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.LineShape19 = New System.Windows.Forms.Label
        Me.LineShape18 = New System.Windows.Forms.Label
        Me.LineShape17 = New System.Windows.Forms.Label
        Me.LineShape16 = New System.Windows.Forms.Label
        Me.LineShape15 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label84 = New System.Windows.Forms.Label
        Me.tbTRSAddress = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.coTCommentsPitch = New System.Windows.Forms.ComboBox
        Me.cbTAutoSummary = New System.Windows.Forms.CheckBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbTFolderName
        '
        Me.tbTFolderName.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTFolderName.Location = New System.Drawing.Point(95, 9)
        Me.tbTFolderName.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTFolderName.MaxLength = 50
        Me.tbTFolderName.Name = "tbTFolderName"
        Me.tbTFolderName.Size = New System.Drawing.Size(581, 26)
        Me.tbTFolderName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Folder Name"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(9, 46)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(670, 466)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dteTToDate)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.dteTFromDate)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.dteTDateReported)
        Me.TabPage1.Controls.Add(Me.coTPromotionStatus)
        Me.TabPage1.Controls.Add(Me.tbTShipStation)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.tbTUIC)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.tbTSocSecNm)
        Me.TabPage1.Controls.Add(Me.tbTDesig)
        Me.TabPage1.Controls.Add(Me.tbTRate)
        Me.TabPage1.Controls.Add(Me.tbTName)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage1.Size = New System.Drawing.Size(662, 440)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Blocks 1-19"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dteTToDate
        '
        Me.dteTToDate.CalendarFont = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteTToDate.CustomFormat = " "
        Me.dteTToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteTToDate.Location = New System.Drawing.Point(465, 350)
        Me.dteTToDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dteTToDate.Name = "dteTToDate"
        Me.dteTToDate.Size = New System.Drawing.Size(103, 23)
        Me.dteTToDate.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(465, 332)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Block 15 - To Date"
        '
        'dteTFromDate
        '
        Me.dteTFromDate.CalendarFont = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteTFromDate.CustomFormat = " "
        Me.dteTFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteTFromDate.Location = New System.Drawing.Point(465, 300)
        Me.dteTFromDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dteTFromDate.Name = "dteTFromDate"
        Me.dteTFromDate.Size = New System.Drawing.Size(103, 23)
        Me.dteTFromDate.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(463, 280)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(132, 16)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Block 14 - From Date"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbTATADSW)
        Me.GroupBox3.Controls.Add(Me.cbTInactive)
        Me.GroupBox3.Controls.Add(Me.cbTTAR)
        Me.GroupBox3.Controls.Add(Me.cbTActive)
        Me.GroupBox3.Location = New System.Drawing.Point(417, 24)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox3.Size = New System.Drawing.Size(238, 72)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Block 5 - Duty Status"
        '
        'cbTATADSW
        '
        Me.cbTATADSW.AutoSize = True
        Me.cbTATADSW.Location = New System.Drawing.Point(118, 42)
        Me.cbTATADSW.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTATADSW.Name = "cbTATADSW"
        Me.cbTATADSW.Size = New System.Drawing.Size(112, 20)
        Me.cbTATADSW.TabIndex = 3
        Me.cbTATADSW.Text = "AT/ADSW/265"
        Me.cbTATADSW.UseVisualStyleBackColor = True
        '
        'cbTInactive
        '
        Me.cbTInactive.AutoSize = True
        Me.cbTInactive.Location = New System.Drawing.Point(13, 42)
        Me.cbTInactive.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTInactive.Name = "cbTInactive"
        Me.cbTInactive.Size = New System.Drawing.Size(72, 20)
        Me.cbTInactive.TabIndex = 2
        Me.cbTInactive.Text = "Inactive"
        Me.cbTInactive.UseVisualStyleBackColor = True
        '
        'cbTTAR
        '
        Me.cbTTAR.AutoSize = True
        Me.cbTTAR.Location = New System.Drawing.Point(118, 22)
        Me.cbTTAR.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTAR.Name = "cbTTAR"
        Me.cbTTAR.Size = New System.Drawing.Size(52, 20)
        Me.cbTTAR.TabIndex = 1
        Me.cbTTAR.Text = "FTS"
        Me.cbTTAR.UseVisualStyleBackColor = True
        '
        'cbTActive
        '
        Me.cbTActive.AutoSize = True
        Me.cbTActive.Location = New System.Drawing.Point(13, 22)
        Me.cbTActive.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTActive.Name = "cbTActive"
        Me.cbTActive.Size = New System.Drawing.Size(63, 20)
        Me.cbTActive.TabIndex = 0
        Me.cbTActive.Text = "Active"
        Me.cbTActive.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbTOpsCdr)
        Me.GroupBox2.Controls.Add(Me.cbTConcurrent)
        Me.GroupBox2.Controls.Add(Me.cbTRegular)
        Me.GroupBox2.Controls.Add(Me.cbTNOB)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 382)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(650, 44)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Type of Report"
        '
        'cbTOpsCdr
        '
        Me.cbTOpsCdr.AutoSize = True
        Me.cbTOpsCdr.Location = New System.Drawing.Point(505, 20)
        Me.cbTOpsCdr.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTOpsCdr.Name = "cbTOpsCdr"
        Me.cbTOpsCdr.Size = New System.Drawing.Size(138, 20)
        Me.cbTOpsCdr.TabIndex = 3
        Me.cbTOpsCdr.Text = "Block 19 - Ops Cdr"
        Me.cbTOpsCdr.UseVisualStyleBackColor = True
        '
        'cbTConcurrent
        '
        Me.cbTConcurrent.AutoSize = True
        Me.cbTConcurrent.Location = New System.Drawing.Point(321, 20)
        Me.cbTConcurrent.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTConcurrent.Name = "cbTConcurrent"
        Me.cbTConcurrent.Size = New System.Drawing.Size(154, 20)
        Me.cbTConcurrent.TabIndex = 2
        Me.cbTConcurrent.Text = "Block 18 - Concurrent"
        Me.cbTConcurrent.UseVisualStyleBackColor = True
        '
        'cbTRegular
        '
        Me.cbTRegular.AutoSize = True
        Me.cbTRegular.Location = New System.Drawing.Point(158, 20)
        Me.cbTRegular.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTRegular.Name = "cbTRegular"
        Me.cbTRegular.Size = New System.Drawing.Size(133, 20)
        Me.cbTRegular.TabIndex = 1
        Me.cbTRegular.Text = "Block 17 - Regular"
        Me.cbTRegular.UseVisualStyleBackColor = True
        '
        'cbTNOB
        '
        Me.cbTNOB.AutoSize = True
        Me.cbTNOB.Location = New System.Drawing.Point(10, 20)
        Me.cbTNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTNOB.Name = "cbTNOB"
        Me.cbTNOB.Size = New System.Drawing.Size(118, 20)
        Me.cbTNOB.TabIndex = 0
        Me.cbTNOB.Text = "Block 16 - NOB"
        Me.cbTNOB.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbTSpecial)
        Me.GroupBox1.Controls.Add(Me.cbTFrocking)
        Me.GroupBox1.Controls.Add(Me.cbTDetInd)
        Me.GroupBox1.Controls.Add(Me.cbTPeriodic)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 269)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(409, 105)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Occasion of Report"
        '
        'cbTSpecial
        '
        Me.cbTSpecial.AutoSize = True
        Me.cbTSpecial.Location = New System.Drawing.Point(10, 79)
        Me.cbTSpecial.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTSpecial.Name = "cbTSpecial"
        Me.cbTSpecial.Size = New System.Drawing.Size(130, 20)
        Me.cbTSpecial.TabIndex = 3
        Me.cbTSpecial.Text = "Block 13 - Special"
        Me.cbTSpecial.UseVisualStyleBackColor = True
        '
        'cbTFrocking
        '
        Me.cbTFrocking.AutoSize = True
        Me.cbTFrocking.Location = New System.Drawing.Point(10, 59)
        Me.cbTFrocking.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTFrocking.Name = "cbTFrocking"
        Me.cbTFrocking.Size = New System.Drawing.Size(392, 20)
        Me.cbTFrocking.TabIndex = 2
        Me.cbTFrocking.Text = "Block 12 - Detachment of Reporting Senior/Promotion-Frocking"
        Me.cbTFrocking.UseVisualStyleBackColor = True
        '
        'cbTDetInd
        '
        Me.cbTDetInd.AutoSize = True
        Me.cbTDetInd.Location = New System.Drawing.Point(10, 40)
        Me.cbTDetInd.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTDetInd.Name = "cbTDetInd"
        Me.cbTDetInd.Size = New System.Drawing.Size(232, 20)
        Me.cbTDetInd.TabIndex = 1
        Me.cbTDetInd.Text = "Block 11 - Detachment of Individual"
        Me.cbTDetInd.UseVisualStyleBackColor = True
        '
        'cbTPeriodic
        '
        Me.cbTPeriodic.AutoSize = True
        Me.cbTPeriodic.Location = New System.Drawing.Point(10, 20)
        Me.cbTPeriodic.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPeriodic.Name = "cbTPeriodic"
        Me.cbTPeriodic.Size = New System.Drawing.Size(136, 20)
        Me.cbTPeriodic.TabIndex = 0
        Me.cbTPeriodic.Text = "Block 10 - Periodic"
        Me.cbTPeriodic.UseVisualStyleBackColor = True
        '
        'dteTDateReported
        '
        Me.dteTDateReported.CalendarFont = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteTDateReported.CustomFormat = " "
        Me.dteTDateReported.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteTDateReported.Location = New System.Drawing.Point(170, 237)
        Me.dteTDateReported.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dteTDateReported.Name = "dteTDateReported"
        Me.dteTDateReported.Size = New System.Drawing.Size(103, 23)
        Me.dteTDateReported.TabIndex = 17
        '
        'coTPromotionStatus
        '
        Me.coTPromotionStatus.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coTPromotionStatus.FormattingEnabled = True
        Me.coTPromotionStatus.Location = New System.Drawing.Point(170, 209)
        Me.coTPromotionStatus.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.coTPromotionStatus.MaxLength = 8
        Me.coTPromotionStatus.Name = "coTPromotionStatus"
        Me.coTPromotionStatus.Size = New System.Drawing.Size(106, 26)
        Me.coTPromotionStatus.TabIndex = 15
        '
        'tbTShipStation
        '
        Me.tbTShipStation.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTShipStation.Location = New System.Drawing.Point(170, 180)
        Me.tbTShipStation.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTShipStation.MaxLength = 18
        Me.tbTShipStation.Name = "tbTShipStation"
        Me.tbTShipStation.Size = New System.Drawing.Size(175, 26)
        Me.tbTShipStation.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 239)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 16)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Block 9 - Date Reported"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 213)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Block 8 - Promotion Status"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 185)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Block 7 - Ship/Station"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 157)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Block 6 - UIC"
        '
        'tbTUIC
        '
        Me.tbTUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTUIC.Location = New System.Drawing.Point(170, 152)
        Me.tbTUIC.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTUIC.MaxLength = 5
        Me.tbTUIC.Name = "tbTUIC"
        Me.tbTUIC.Size = New System.Drawing.Size(97, 26)
        Me.tbTUIC.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 122)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Block 4 - SSN"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 94)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Block 3 - Desig/NEC"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 66)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Block 2 - Grade/Rate"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 37)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Block 1 - Name"
        '
        'tbTSocSecNm
        '
        Me.tbTSocSecNm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTSocSecNm.Location = New System.Drawing.Point(133, 116)
        Me.tbTSocSecNm.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTSocSecNm.Mask = "000-00-0000"
        Me.tbTSocSecNm.Name = "tbTSocSecNm"
        Me.tbTSocSecNm.Size = New System.Drawing.Size(119, 26)
        Me.tbTSocSecNm.TabIndex = 8
        '
        'tbTDesig
        '
        Me.tbTDesig.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTDesig.Location = New System.Drawing.Point(133, 89)
        Me.tbTDesig.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTDesig.MaxLength = 12
        Me.tbTDesig.Name = "tbTDesig"
        Me.tbTDesig.Size = New System.Drawing.Size(97, 26)
        Me.tbTDesig.TabIndex = 6
        '
        'tbTRate
        '
        Me.tbTRate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRate.Location = New System.Drawing.Point(133, 61)
        Me.tbTRate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRate.MaxLength = 5
        Me.tbTRate.Name = "tbTRate"
        Me.tbTRate.Size = New System.Drawing.Size(97, 26)
        Me.tbTRate.TabIndex = 4
        '
        'tbTName
        '
        Me.tbTName.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTName.Location = New System.Drawing.Point(133, 33)
        Me.tbTName.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTName.MaxLength = 27
        Me.tbTName.Name = "tbTName"
        Me.tbTName.Size = New System.Drawing.Size(269, 26)
        Me.tbTName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 5)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(303, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Evaluation/Fitness Report Template"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.coTDateCounseled)
        Me.TabPage2.Controls.Add(Me.tbTCounseler)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.tbTPrimaryDuty)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.tbTDuties)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.tbTAchievements)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.coTBilletSubcat)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.tbTPhysicalReadiness)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage2.Size = New System.Drawing.Size(662, 440)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Blocks 20-31"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'coTDateCounseled
        '
        Me.coTDateCounseled.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coTDateCounseled.FormattingEnabled = True
        Me.coTDateCounseled.Location = New System.Drawing.Point(157, 406)
        Me.coTDateCounseled.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.coTDateCounseled.MaxLength = 8
        Me.coTDateCounseled.Name = "coTDateCounseled"
        Me.coTDateCounseled.Size = New System.Drawing.Size(117, 26)
        Me.coTDateCounseled.TabIndex = 12
        '
        'tbTCounseler
        '
        Me.tbTCounseler.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTCounseler.Location = New System.Drawing.Point(403, 406)
        Me.tbTCounseler.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTCounseler.MaxLength = 20
        Me.tbTCounseler.Name = "tbTCounseler"
        Me.tbTCounseler.Size = New System.Drawing.Size(253, 26)
        Me.tbTCounseler.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(282, 412)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(117, 15)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Block 31 - Counselor"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 412)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(147, 15)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Block 30 - Date Counseled"
        '
        'tbTPrimaryDuty
        '
        Me.tbTPrimaryDuty.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPrimaryDuty.Location = New System.Drawing.Point(457, 302)
        Me.tbTPrimaryDuty.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTPrimaryDuty.MaxLength = 14
        Me.tbTPrimaryDuty.Name = "tbTPrimaryDuty"
        Me.tbTPrimaryDuty.Size = New System.Drawing.Size(198, 26)
        Me.tbTPrimaryDuty.TabIndex = 9
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(353, 308)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 15)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Primary Duty"
        '
        'tbTDuties
        '
        Me.tbTDuties.Location = New System.Drawing.Point(5, 330)
        Me.tbTDuties.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTDuties.Multiline = True
        Me.tbTDuties.Name = "tbTDuties"
        Me.tbTDuties.Size = New System.Drawing.Size(650, 67)
        Me.tbTDuties.TabIndex = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 308)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(280, 15)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Block 29 - Primary/Collateral/Watchstanding Duties"
        '
        'tbTAchievements
        '
        Me.tbTAchievements.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTAchievements.Location = New System.Drawing.Point(5, 183)
        Me.tbTAchievements.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTAchievements.Multiline = True
        Me.tbTAchievements.Name = "tbTAchievements"
        Me.tbTAchievements.Size = New System.Drawing.Size(650, 115)
        Me.tbTAchievements.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 165)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(342, 15)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Block 28 - Command Employment and Command Achievements"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tbTRSocSecNm)
        Me.GroupBox4.Controls.Add(Me.tbTRSUIC)
        Me.GroupBox4.Controls.Add(Me.tbTRSTitle)
        Me.GroupBox4.Controls.Add(Me.tbTRSDesig)
        Me.GroupBox4.Controls.Add(Me.tbTRSGrade)
        Me.GroupBox4.Controls.Add(Me.tbTReportingSenior)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Location = New System.Drawing.Point(295, 3)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox4.Size = New System.Drawing.Size(361, 157)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Reporting Senior Information"
        '
        'tbTRSocSecNm
        '
        Me.tbTRSocSecNm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRSocSecNm.Location = New System.Drawing.Point(101, 128)
        Me.tbTRSocSecNm.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSocSecNm.Mask = "000-00-0000"
        Me.tbTRSocSecNm.Name = "tbTRSocSecNm"
        Me.tbTRSocSecNm.Size = New System.Drawing.Size(119, 26)
        Me.tbTRSocSecNm.TabIndex = 11
        '
        'tbTRSUIC
        '
        Me.tbTRSUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRSUIC.Location = New System.Drawing.Point(101, 100)
        Me.tbTRSUIC.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSUIC.MaxLength = 5
        Me.tbTRSUIC.Name = "tbTRSUIC"
        Me.tbTRSUIC.Size = New System.Drawing.Size(73, 26)
        Me.tbTRSUIC.TabIndex = 9
        '
        'tbTRSTitle
        '
        Me.tbTRSTitle.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRSTitle.Location = New System.Drawing.Point(101, 72)
        Me.tbTRSTitle.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSTitle.MaxLength = 14
        Me.tbTRSTitle.Name = "tbTRSTitle"
        Me.tbTRSTitle.Size = New System.Drawing.Size(233, 26)
        Me.tbTRSTitle.TabIndex = 7
        '
        'tbTRSDesig
        '
        Me.tbTRSDesig.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRSDesig.Location = New System.Drawing.Point(281, 44)
        Me.tbTRSDesig.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSDesig.MaxLength = 5
        Me.tbTRSDesig.Name = "tbTRSDesig"
        Me.tbTRSDesig.Size = New System.Drawing.Size(73, 26)
        Me.tbTRSDesig.TabIndex = 5
        '
        'tbTRSGrade
        '
        Me.tbTRSGrade.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRSGrade.Location = New System.Drawing.Point(101, 44)
        Me.tbTRSGrade.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSGrade.MaxLength = 5
        Me.tbTRSGrade.Name = "tbTRSGrade"
        Me.tbTRSGrade.Size = New System.Drawing.Size(73, 26)
        Me.tbTRSGrade.TabIndex = 3
        '
        'tbTReportingSenior
        '
        Me.tbTReportingSenior.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTReportingSenior.Location = New System.Drawing.Point(101, 16)
        Me.tbTReportingSenior.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTReportingSenior.MaxLength = 18
        Me.tbTReportingSenior.Name = "tbTReportingSenior"
        Me.tbTReportingSenior.Size = New System.Drawing.Size(253, 26)
        Me.tbTReportingSenior.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 133)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 15)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Block 27 - SSN"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 105)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 15)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Block 26 - UIC"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 77)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 15)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Block 25 - Title"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(185, 50)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 15)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Block 24 - Desig"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 50)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 15)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Block 23 - Grade"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 22)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Block 22 - Name"
        '
        'coTBilletSubcat
        '
        Me.coTBilletSubcat.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coTBilletSubcat.FormattingEnabled = True
        Me.coTBilletSubcat.Location = New System.Drawing.Point(5, 76)
        Me.coTBilletSubcat.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.coTBilletSubcat.MaxLength = 10
        Me.coTBilletSubcat.Name = "coTBilletSubcat"
        Me.coTBilletSubcat.Size = New System.Drawing.Size(117, 26)
        Me.coTBilletSubcat.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 57)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(204, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Block 21 - Billet Subcategory (if any) "
        '
        'tbTPhysicalReadiness
        '
        Me.tbTPhysicalReadiness.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTPhysicalReadiness.Location = New System.Drawing.Point(5, 22)
        Me.tbTPhysicalReadiness.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTPhysicalReadiness.MaxLength = 4
        Me.tbTPhysicalReadiness.Name = "tbTPhysicalReadiness"
        Me.tbTPhysicalReadiness.Size = New System.Drawing.Size(89, 26)
        Me.tbTPhysicalReadiness.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 3)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(165, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Block 20 - Physical Readiness"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LineShape32)
        Me.TabPage3.Controls.Add(Me.LineShape31)
        Me.TabPage3.Controls.Add(Me.LineShape27)
        Me.TabPage3.Controls.Add(Me.LineShape26)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.Label76)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Controls.Add(Me.Label74)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Controls.Add(Me.Label71)
        Me.TabPage3.Controls.Add(Me.Label70)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.cbTTAC5)
        Me.TabPage3.Controls.Add(Me.cbTTAC4)
        Me.TabPage3.Controls.Add(Me.cbTTAC3)
        Me.TabPage3.Controls.Add(Me.cbTTAC2)
        Me.TabPage3.Controls.Add(Me.cbTTAC1)
        Me.TabPage3.Controls.Add(Me.cbTTACNOB)
        Me.TabPage3.Controls.Add(Me.cbTMIS5)
        Me.TabPage3.Controls.Add(Me.cbTMIS4)
        Me.TabPage3.Controls.Add(Me.cbTMIS3)
        Me.TabPage3.Controls.Add(Me.cbTMIS2)
        Me.TabPage3.Controls.Add(Me.cbTMIS1)
        Me.TabPage3.Controls.Add(Me.cbTMISNOB)
        Me.TabPage3.Controls.Add(Me.cbTLead5)
        Me.TabPage3.Controls.Add(Me.cbTLead4)
        Me.TabPage3.Controls.Add(Me.cbTLead3)
        Me.TabPage3.Controls.Add(Me.cbTLead2)
        Me.TabPage3.Controls.Add(Me.cbTLead1)
        Me.TabPage3.Controls.Add(Me.cbTLeadNOB)
        Me.TabPage3.Controls.Add(Me.cbTTeam5)
        Me.TabPage3.Controls.Add(Me.cbTTeam4)
        Me.TabPage3.Controls.Add(Me.cbTTeam3)
        Me.TabPage3.Controls.Add(Me.cbTTeam2)
        Me.TabPage3.Controls.Add(Me.cbTTeam1)
        Me.TabPage3.Controls.Add(Me.cbTTeamNOB)
        Me.TabPage3.Controls.Add(Me.cbTPA5)
        Me.TabPage3.Controls.Add(Me.cbTPA4)
        Me.TabPage3.Controls.Add(Me.cbTPA3)
        Me.TabPage3.Controls.Add(Me.cbTPA2)
        Me.TabPage3.Controls.Add(Me.cbTPA1)
        Me.TabPage3.Controls.Add(Me.cbTPANOB)
        Me.TabPage3.Controls.Add(Me.cbTMIL5)
        Me.TabPage3.Controls.Add(Me.cbTMIL4)
        Me.TabPage3.Controls.Add(Me.cbTMIL3)
        Me.TabPage3.Controls.Add(Me.cbTMIL2)
        Me.TabPage3.Controls.Add(Me.cbTMIL1)
        Me.TabPage3.Controls.Add(Me.cbTMILNOB)
        Me.TabPage3.Controls.Add(Me.cbTEO5)
        Me.TabPage3.Controls.Add(Me.cbTEO4)
        Me.TabPage3.Controls.Add(Me.cbTEO3)
        Me.TabPage3.Controls.Add(Me.cbTEO2)
        Me.TabPage3.Controls.Add(Me.cbTEO1)
        Me.TabPage3.Controls.Add(Me.cbTEONOB)
        Me.TabPage3.Controls.Add(Me.cbTQual5)
        Me.TabPage3.Controls.Add(Me.cbTQual4)
        Me.TabPage3.Controls.Add(Me.cbTQual3)
        Me.TabPage3.Controls.Add(Me.cbTQual2)
        Me.TabPage3.Controls.Add(Me.cbTQUAL1)
        Me.TabPage3.Controls.Add(Me.cbTQUALNOB)
        Me.TabPage3.Controls.Add(Me.cbTPROF5)
        Me.TabPage3.Controls.Add(Me.cbTPROF4)
        Me.TabPage3.Controls.Add(Me.cbTPROF3)
        Me.TabPage3.Controls.Add(Me.cbTPROF2)
        Me.TabPage3.Controls.Add(Me.cbTPROF1)
        Me.TabPage3.Controls.Add(Me.cbTPROFNOB)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.LineShape14)
        Me.TabPage3.Controls.Add(Me.LineShape13)
        Me.TabPage3.Controls.Add(Me.LineShape12)
        Me.TabPage3.Controls.Add(Me.LineShape11)
        Me.TabPage3.Controls.Add(Me.LineShape10)
        Me.TabPage3.Controls.Add(Me.LineShape9)
        Me.TabPage3.Controls.Add(Me.LineShape8)
        Me.TabPage3.Controls.Add(Me.LineShape7)
        Me.TabPage3.Controls.Add(Me.LineShape6)
        Me.TabPage3.Controls.Add(Me.LineShape5)
        Me.TabPage3.Controls.Add(Me.LineShape4)
        Me.TabPage3.Controls.Add(Me.LineShape3)
        Me.TabPage3.Controls.Add(Me.LineShape2)
        Me.TabPage3.Controls.Add(Me.LineShape1)
        Me.TabPage3.Controls.Add(Me.LineShape25)
        Me.TabPage3.Controls.Add(Me.tbTQualifications)
        Me.TabPage3.Controls.Add(Me.tbTComments)
        Me.TabPage3.Controls.Add(Me.tbTRater)
        Me.TabPage3.Controls.Add(Me.tbTRecommendB)
        Me.TabPage3.Controls.Add(Me.tbTRecommendA)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(662, 440)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Blocks 32-44"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LineShape32
        '
        Me.LineShape32.BackColor = System.Drawing.Color.Black
        Me.LineShape32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape32.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape32.Location = New System.Drawing.Point(389, 14)
        Me.LineShape32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape32.Name = "LineShape32"
        Me.LineShape32.Size = New System.Drawing.Size(1, 278)
        Me.LineShape32.TabIndex = 12
        '
        'LineShape31
        '
        Me.LineShape31.BackColor = System.Drawing.Color.Black
        Me.LineShape31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape31.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape31.Location = New System.Drawing.Point(17, 31)
        Me.LineShape31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape31.Name = "LineShape31"
        Me.LineShape31.Size = New System.Drawing.Size(1, 259)
        Me.LineShape31.TabIndex = 1
        '
        'LineShape27
        '
        Me.LineShape27.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.LineShape27.BackColor = System.Drawing.Color.Black
        Me.LineShape27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape27.Location = New System.Drawing.Point(17, 291)
        Me.LineShape27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape27.Name = "LineShape27"
        Me.LineShape27.Size = New System.Drawing.Size(373, 1)
        Me.LineShape27.TabIndex = 84
        '
        'LineShape26
        '
        Me.LineShape26.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.LineShape26.BackColor = System.Drawing.Color.Black
        Me.LineShape26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape26.Location = New System.Drawing.Point(201, 14)
        Me.LineShape26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape26.Name = "LineShape26"
        Me.LineShape26.Size = New System.Drawing.Size(189, 1)
        Me.LineShape26.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(29, 280)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(106, 12)
        Me.Label32.TabIndex = 77
        Me.Label32.Text = "Trait 34 Chief/39 FitRep"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(29, 250)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(106, 12)
        Me.Label76.TabIndex = 69
        Me.Label76.Text = "Trait 36 Chief/37 FitRep"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(29, 222)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(140, 12)
        Me.Label75.TabIndex = 61
        Me.Label75.Text = "Trait 39 Eval/33 Chief/38 FitRep"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(29, 191)
        Me.Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(140, 12)
        Me.Label74.TabIndex = 53
        Me.Label74.Text = "Trait 38 Eval/38 Chief/36 FitRep"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(29, 161)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(59, 12)
        Me.Label73.TabIndex = 45
        Me.Label73.Text = "Trait 37 Eval"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(29, 135)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(140, 12)
        Me.Label72.TabIndex = 37
        Me.Label72.Text = "Trait 36 Eval/39 Chief/35 FitRep"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(29, 105)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(140, 12)
        Me.Label71.TabIndex = 29
        Me.Label71.Text = "Trait 35 Eval/37 Chief/34 FitRep"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(29, 76)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(59, 12)
        Me.Label70.TabIndex = 21
        Me.Label70.Text = "Trait 34 Eval"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Times New Roman", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(29, 48)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(140, 12)
        Me.Label69.TabIndex = 13
        Me.Label69.Text = "Trait 33 Eval/35 Chief/33 FitRep"
        '
        'cbTTAC5
        '
        Me.cbTTAC5.AutoSize = True
        Me.cbTTAC5.Location = New System.Drawing.Point(371, 272)
        Me.cbTTAC5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTAC5.Name = "cbTTAC5"
        Me.cbTTAC5.Size = New System.Drawing.Size(15, 14)
        Me.cbTTAC5.TabIndex = 83
        Me.cbTTAC5.UseVisualStyleBackColor = True
        '
        'cbTTAC4
        '
        Me.cbTTAC4.AutoSize = True
        Me.cbTTAC4.Location = New System.Drawing.Point(341, 272)
        Me.cbTTAC4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTAC4.Name = "cbTTAC4"
        Me.cbTTAC4.Size = New System.Drawing.Size(15, 14)
        Me.cbTTAC4.TabIndex = 82
        Me.cbTTAC4.UseVisualStyleBackColor = True
        '
        'cbTTAC3
        '
        Me.cbTTAC3.AutoSize = True
        Me.cbTTAC3.Location = New System.Drawing.Point(311, 272)
        Me.cbTTAC3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTAC3.Name = "cbTTAC3"
        Me.cbTTAC3.Size = New System.Drawing.Size(15, 14)
        Me.cbTTAC3.TabIndex = 81
        Me.cbTTAC3.UseVisualStyleBackColor = True
        '
        'cbTTAC2
        '
        Me.cbTTAC2.AutoSize = True
        Me.cbTTAC2.Location = New System.Drawing.Point(281, 272)
        Me.cbTTAC2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTAC2.Name = "cbTTAC2"
        Me.cbTTAC2.Size = New System.Drawing.Size(15, 14)
        Me.cbTTAC2.TabIndex = 80
        Me.cbTTAC2.UseVisualStyleBackColor = True
        '
        'cbTTAC1
        '
        Me.cbTTAC1.AutoSize = True
        Me.cbTTAC1.Location = New System.Drawing.Point(251, 272)
        Me.cbTTAC1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTAC1.Name = "cbTTAC1"
        Me.cbTTAC1.Size = New System.Drawing.Size(15, 14)
        Me.cbTTAC1.TabIndex = 79
        Me.cbTTAC1.UseVisualStyleBackColor = True
        '
        'cbTTACNOB
        '
        Me.cbTTACNOB.AutoSize = True
        Me.cbTTACNOB.Location = New System.Drawing.Point(215, 272)
        Me.cbTTACNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTACNOB.Name = "cbTTACNOB"
        Me.cbTTACNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTTACNOB.TabIndex = 78
        Me.cbTTACNOB.UseVisualStyleBackColor = True
        '
        'cbTMIS5
        '
        Me.cbTMIS5.AutoSize = True
        Me.cbTMIS5.Location = New System.Drawing.Point(371, 243)
        Me.cbTMIS5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIS5.Name = "cbTMIS5"
        Me.cbTMIS5.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIS5.TabIndex = 75
        Me.cbTMIS5.UseVisualStyleBackColor = True
        '
        'cbTMIS4
        '
        Me.cbTMIS4.AutoSize = True
        Me.cbTMIS4.Location = New System.Drawing.Point(341, 243)
        Me.cbTMIS4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIS4.Name = "cbTMIS4"
        Me.cbTMIS4.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIS4.TabIndex = 74
        Me.cbTMIS4.UseVisualStyleBackColor = True
        '
        'cbTMIS3
        '
        Me.cbTMIS3.AutoSize = True
        Me.cbTMIS3.Location = New System.Drawing.Point(311, 243)
        Me.cbTMIS3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIS3.Name = "cbTMIS3"
        Me.cbTMIS3.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIS3.TabIndex = 73
        Me.cbTMIS3.UseVisualStyleBackColor = True
        '
        'cbTMIS2
        '
        Me.cbTMIS2.AutoSize = True
        Me.cbTMIS2.Location = New System.Drawing.Point(281, 243)
        Me.cbTMIS2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIS2.Name = "cbTMIS2"
        Me.cbTMIS2.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIS2.TabIndex = 72
        Me.cbTMIS2.UseVisualStyleBackColor = True
        '
        'cbTMIS1
        '
        Me.cbTMIS1.AutoSize = True
        Me.cbTMIS1.Location = New System.Drawing.Point(251, 243)
        Me.cbTMIS1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIS1.Name = "cbTMIS1"
        Me.cbTMIS1.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIS1.TabIndex = 71
        Me.cbTMIS1.UseVisualStyleBackColor = True
        '
        'cbTMISNOB
        '
        Me.cbTMISNOB.AutoSize = True
        Me.cbTMISNOB.Location = New System.Drawing.Point(215, 243)
        Me.cbTMISNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMISNOB.Name = "cbTMISNOB"
        Me.cbTMISNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTMISNOB.TabIndex = 70
        Me.cbTMISNOB.UseVisualStyleBackColor = True
        '
        'cbTLead5
        '
        Me.cbTLead5.AutoSize = True
        Me.cbTLead5.Location = New System.Drawing.Point(371, 215)
        Me.cbTLead5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTLead5.Name = "cbTLead5"
        Me.cbTLead5.Size = New System.Drawing.Size(15, 14)
        Me.cbTLead5.TabIndex = 67
        Me.cbTLead5.UseVisualStyleBackColor = True
        '
        'cbTLead4
        '
        Me.cbTLead4.AutoSize = True
        Me.cbTLead4.Location = New System.Drawing.Point(341, 215)
        Me.cbTLead4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTLead4.Name = "cbTLead4"
        Me.cbTLead4.Size = New System.Drawing.Size(15, 14)
        Me.cbTLead4.TabIndex = 66
        Me.cbTLead4.UseVisualStyleBackColor = True
        '
        'cbTLead3
        '
        Me.cbTLead3.AutoSize = True
        Me.cbTLead3.Location = New System.Drawing.Point(311, 215)
        Me.cbTLead3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTLead3.Name = "cbTLead3"
        Me.cbTLead3.Size = New System.Drawing.Size(15, 14)
        Me.cbTLead3.TabIndex = 65
        Me.cbTLead3.UseVisualStyleBackColor = True
        '
        'cbTLead2
        '
        Me.cbTLead2.AutoSize = True
        Me.cbTLead2.Location = New System.Drawing.Point(281, 215)
        Me.cbTLead2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTLead2.Name = "cbTLead2"
        Me.cbTLead2.Size = New System.Drawing.Size(15, 14)
        Me.cbTLead2.TabIndex = 64
        Me.cbTLead2.UseVisualStyleBackColor = True
        '
        'cbTLead1
        '
        Me.cbTLead1.AutoSize = True
        Me.cbTLead1.Location = New System.Drawing.Point(251, 215)
        Me.cbTLead1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTLead1.Name = "cbTLead1"
        Me.cbTLead1.Size = New System.Drawing.Size(15, 14)
        Me.cbTLead1.TabIndex = 63
        Me.cbTLead1.UseVisualStyleBackColor = True
        '
        'cbTLeadNOB
        '
        Me.cbTLeadNOB.AutoSize = True
        Me.cbTLeadNOB.Location = New System.Drawing.Point(215, 215)
        Me.cbTLeadNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTLeadNOB.Name = "cbTLeadNOB"
        Me.cbTLeadNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTLeadNOB.TabIndex = 62
        Me.cbTLeadNOB.UseVisualStyleBackColor = True
        '
        'cbTTeam5
        '
        Me.cbTTeam5.AutoSize = True
        Me.cbTTeam5.Location = New System.Drawing.Point(371, 185)
        Me.cbTTeam5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTeam5.Name = "cbTTeam5"
        Me.cbTTeam5.Size = New System.Drawing.Size(15, 14)
        Me.cbTTeam5.TabIndex = 59
        Me.cbTTeam5.UseVisualStyleBackColor = True
        '
        'cbTTeam4
        '
        Me.cbTTeam4.AutoSize = True
        Me.cbTTeam4.Location = New System.Drawing.Point(341, 185)
        Me.cbTTeam4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTeam4.Name = "cbTTeam4"
        Me.cbTTeam4.Size = New System.Drawing.Size(15, 14)
        Me.cbTTeam4.TabIndex = 58
        Me.cbTTeam4.UseVisualStyleBackColor = True
        '
        'cbTTeam3
        '
        Me.cbTTeam3.AutoSize = True
        Me.cbTTeam3.Location = New System.Drawing.Point(311, 185)
        Me.cbTTeam3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTeam3.Name = "cbTTeam3"
        Me.cbTTeam3.Size = New System.Drawing.Size(15, 14)
        Me.cbTTeam3.TabIndex = 57
        Me.cbTTeam3.UseVisualStyleBackColor = True
        '
        'cbTTeam2
        '
        Me.cbTTeam2.AutoSize = True
        Me.cbTTeam2.Location = New System.Drawing.Point(281, 185)
        Me.cbTTeam2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTeam2.Name = "cbTTeam2"
        Me.cbTTeam2.Size = New System.Drawing.Size(15, 14)
        Me.cbTTeam2.TabIndex = 56
        Me.cbTTeam2.UseVisualStyleBackColor = True
        '
        'cbTTeam1
        '
        Me.cbTTeam1.AutoSize = True
        Me.cbTTeam1.Location = New System.Drawing.Point(251, 185)
        Me.cbTTeam1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTeam1.Name = "cbTTeam1"
        Me.cbTTeam1.Size = New System.Drawing.Size(15, 14)
        Me.cbTTeam1.TabIndex = 55
        Me.cbTTeam1.UseVisualStyleBackColor = True
        '
        'cbTTeamNOB
        '
        Me.cbTTeamNOB.AutoSize = True
        Me.cbTTeamNOB.Location = New System.Drawing.Point(215, 185)
        Me.cbTTeamNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTTeamNOB.Name = "cbTTeamNOB"
        Me.cbTTeamNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTTeamNOB.TabIndex = 54
        Me.cbTTeamNOB.UseVisualStyleBackColor = True
        '
        'cbTPA5
        '
        Me.cbTPA5.AutoSize = True
        Me.cbTPA5.Location = New System.Drawing.Point(371, 157)
        Me.cbTPA5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPA5.Name = "cbTPA5"
        Me.cbTPA5.Size = New System.Drawing.Size(15, 14)
        Me.cbTPA5.TabIndex = 51
        Me.cbTPA5.UseVisualStyleBackColor = True
        '
        'cbTPA4
        '
        Me.cbTPA4.AutoSize = True
        Me.cbTPA4.Location = New System.Drawing.Point(341, 157)
        Me.cbTPA4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPA4.Name = "cbTPA4"
        Me.cbTPA4.Size = New System.Drawing.Size(15, 14)
        Me.cbTPA4.TabIndex = 50
        Me.cbTPA4.UseVisualStyleBackColor = True
        '
        'cbTPA3
        '
        Me.cbTPA3.AutoSize = True
        Me.cbTPA3.Location = New System.Drawing.Point(311, 157)
        Me.cbTPA3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPA3.Name = "cbTPA3"
        Me.cbTPA3.Size = New System.Drawing.Size(15, 14)
        Me.cbTPA3.TabIndex = 49
        Me.cbTPA3.UseVisualStyleBackColor = True
        '
        'cbTPA2
        '
        Me.cbTPA2.AutoSize = True
        Me.cbTPA2.Location = New System.Drawing.Point(281, 157)
        Me.cbTPA2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPA2.Name = "cbTPA2"
        Me.cbTPA2.Size = New System.Drawing.Size(15, 14)
        Me.cbTPA2.TabIndex = 48
        Me.cbTPA2.UseVisualStyleBackColor = True
        '
        'cbTPA1
        '
        Me.cbTPA1.AutoSize = True
        Me.cbTPA1.Location = New System.Drawing.Point(251, 157)
        Me.cbTPA1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPA1.Name = "cbTPA1"
        Me.cbTPA1.Size = New System.Drawing.Size(15, 14)
        Me.cbTPA1.TabIndex = 47
        Me.cbTPA1.UseVisualStyleBackColor = True
        '
        'cbTPANOB
        '
        Me.cbTPANOB.AutoSize = True
        Me.cbTPANOB.Location = New System.Drawing.Point(215, 157)
        Me.cbTPANOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPANOB.Name = "cbTPANOB"
        Me.cbTPANOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTPANOB.TabIndex = 46
        Me.cbTPANOB.UseVisualStyleBackColor = True
        '
        'cbTMIL5
        '
        Me.cbTMIL5.AutoSize = True
        Me.cbTMIL5.Location = New System.Drawing.Point(371, 128)
        Me.cbTMIL5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIL5.Name = "cbTMIL5"
        Me.cbTMIL5.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIL5.TabIndex = 43
        Me.cbTMIL5.UseVisualStyleBackColor = True
        '
        'cbTMIL4
        '
        Me.cbTMIL4.AutoSize = True
        Me.cbTMIL4.Location = New System.Drawing.Point(341, 128)
        Me.cbTMIL4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIL4.Name = "cbTMIL4"
        Me.cbTMIL4.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIL4.TabIndex = 42
        Me.cbTMIL4.UseVisualStyleBackColor = True
        '
        'cbTMIL3
        '
        Me.cbTMIL3.AutoSize = True
        Me.cbTMIL3.Location = New System.Drawing.Point(311, 128)
        Me.cbTMIL3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIL3.Name = "cbTMIL3"
        Me.cbTMIL3.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIL3.TabIndex = 41
        Me.cbTMIL3.UseVisualStyleBackColor = True
        '
        'cbTMIL2
        '
        Me.cbTMIL2.AutoSize = True
        Me.cbTMIL2.Location = New System.Drawing.Point(281, 128)
        Me.cbTMIL2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIL2.Name = "cbTMIL2"
        Me.cbTMIL2.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIL2.TabIndex = 40
        Me.cbTMIL2.UseVisualStyleBackColor = True
        '
        'cbTMIL1
        '
        Me.cbTMIL1.AutoSize = True
        Me.cbTMIL1.Location = New System.Drawing.Point(251, 128)
        Me.cbTMIL1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMIL1.Name = "cbTMIL1"
        Me.cbTMIL1.Size = New System.Drawing.Size(15, 14)
        Me.cbTMIL1.TabIndex = 39
        Me.cbTMIL1.UseVisualStyleBackColor = True
        '
        'cbTMILNOB
        '
        Me.cbTMILNOB.AutoSize = True
        Me.cbTMILNOB.Location = New System.Drawing.Point(215, 128)
        Me.cbTMILNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTMILNOB.Name = "cbTMILNOB"
        Me.cbTMILNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTMILNOB.TabIndex = 38
        Me.cbTMILNOB.UseVisualStyleBackColor = True
        '
        'cbTEO5
        '
        Me.cbTEO5.AutoSize = True
        Me.cbTEO5.Location = New System.Drawing.Point(371, 98)
        Me.cbTEO5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTEO5.Name = "cbTEO5"
        Me.cbTEO5.Size = New System.Drawing.Size(15, 14)
        Me.cbTEO5.TabIndex = 35
        Me.cbTEO5.UseVisualStyleBackColor = True
        '
        'cbTEO4
        '
        Me.cbTEO4.AutoSize = True
        Me.cbTEO4.Location = New System.Drawing.Point(341, 98)
        Me.cbTEO4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTEO4.Name = "cbTEO4"
        Me.cbTEO4.Size = New System.Drawing.Size(15, 14)
        Me.cbTEO4.TabIndex = 34
        Me.cbTEO4.UseVisualStyleBackColor = True
        '
        'cbTEO3
        '
        Me.cbTEO3.AutoSize = True
        Me.cbTEO3.Location = New System.Drawing.Point(311, 98)
        Me.cbTEO3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTEO3.Name = "cbTEO3"
        Me.cbTEO3.Size = New System.Drawing.Size(15, 14)
        Me.cbTEO3.TabIndex = 33
        Me.cbTEO3.UseVisualStyleBackColor = True
        '
        'cbTEO2
        '
        Me.cbTEO2.AutoSize = True
        Me.cbTEO2.Location = New System.Drawing.Point(281, 98)
        Me.cbTEO2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTEO2.Name = "cbTEO2"
        Me.cbTEO2.Size = New System.Drawing.Size(15, 14)
        Me.cbTEO2.TabIndex = 32
        Me.cbTEO2.UseVisualStyleBackColor = True
        '
        'cbTEO1
        '
        Me.cbTEO1.AutoSize = True
        Me.cbTEO1.Location = New System.Drawing.Point(251, 98)
        Me.cbTEO1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTEO1.Name = "cbTEO1"
        Me.cbTEO1.Size = New System.Drawing.Size(15, 14)
        Me.cbTEO1.TabIndex = 31
        Me.cbTEO1.UseVisualStyleBackColor = True
        '
        'cbTEONOB
        '
        Me.cbTEONOB.AutoSize = True
        Me.cbTEONOB.Location = New System.Drawing.Point(215, 98)
        Me.cbTEONOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTEONOB.Name = "cbTEONOB"
        Me.cbTEONOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTEONOB.TabIndex = 30
        Me.cbTEONOB.UseVisualStyleBackColor = True
        '
        'cbTQual5
        '
        Me.cbTQual5.AutoSize = True
        Me.cbTQual5.Location = New System.Drawing.Point(371, 70)
        Me.cbTQual5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTQual5.Name = "cbTQual5"
        Me.cbTQual5.Size = New System.Drawing.Size(15, 14)
        Me.cbTQual5.TabIndex = 27
        Me.cbTQual5.UseVisualStyleBackColor = True
        '
        'cbTQual4
        '
        Me.cbTQual4.AutoSize = True
        Me.cbTQual4.Location = New System.Drawing.Point(341, 70)
        Me.cbTQual4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTQual4.Name = "cbTQual4"
        Me.cbTQual4.Size = New System.Drawing.Size(15, 14)
        Me.cbTQual4.TabIndex = 26
        Me.cbTQual4.UseVisualStyleBackColor = True
        '
        'cbTQual3
        '
        Me.cbTQual3.AutoSize = True
        Me.cbTQual3.Location = New System.Drawing.Point(311, 70)
        Me.cbTQual3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTQual3.Name = "cbTQual3"
        Me.cbTQual3.Size = New System.Drawing.Size(15, 14)
        Me.cbTQual3.TabIndex = 25
        Me.cbTQual3.UseVisualStyleBackColor = True
        '
        'cbTQual2
        '
        Me.cbTQual2.AutoSize = True
        Me.cbTQual2.Location = New System.Drawing.Point(281, 70)
        Me.cbTQual2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTQual2.Name = "cbTQual2"
        Me.cbTQual2.Size = New System.Drawing.Size(15, 14)
        Me.cbTQual2.TabIndex = 24
        Me.cbTQual2.UseVisualStyleBackColor = True
        '
        'cbTQUAL1
        '
        Me.cbTQUAL1.AutoSize = True
        Me.cbTQUAL1.Location = New System.Drawing.Point(251, 70)
        Me.cbTQUAL1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTQUAL1.Name = "cbTQUAL1"
        Me.cbTQUAL1.Size = New System.Drawing.Size(15, 14)
        Me.cbTQUAL1.TabIndex = 23
        Me.cbTQUAL1.UseVisualStyleBackColor = True
        '
        'cbTQUALNOB
        '
        Me.cbTQUALNOB.AutoSize = True
        Me.cbTQUALNOB.Location = New System.Drawing.Point(215, 70)
        Me.cbTQUALNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTQUALNOB.Name = "cbTQUALNOB"
        Me.cbTQUALNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTQUALNOB.TabIndex = 22
        Me.cbTQUALNOB.UseVisualStyleBackColor = True
        '
        'cbTPROF5
        '
        Me.cbTPROF5.AutoSize = True
        Me.cbTPROF5.Location = New System.Drawing.Point(371, 40)
        Me.cbTPROF5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPROF5.Name = "cbTPROF5"
        Me.cbTPROF5.Size = New System.Drawing.Size(15, 14)
        Me.cbTPROF5.TabIndex = 19
        Me.cbTPROF5.UseVisualStyleBackColor = True
        '
        'cbTPROF4
        '
        Me.cbTPROF4.AutoSize = True
        Me.cbTPROF4.Location = New System.Drawing.Point(341, 40)
        Me.cbTPROF4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPROF4.Name = "cbTPROF4"
        Me.cbTPROF4.Size = New System.Drawing.Size(15, 14)
        Me.cbTPROF4.TabIndex = 18
        Me.cbTPROF4.UseVisualStyleBackColor = True
        '
        'cbTPROF3
        '
        Me.cbTPROF3.AutoSize = True
        Me.cbTPROF3.Location = New System.Drawing.Point(311, 40)
        Me.cbTPROF3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPROF3.Name = "cbTPROF3"
        Me.cbTPROF3.Size = New System.Drawing.Size(15, 14)
        Me.cbTPROF3.TabIndex = 17
        Me.cbTPROF3.UseVisualStyleBackColor = True
        '
        'cbTPROF2
        '
        Me.cbTPROF2.AutoSize = True
        Me.cbTPROF2.Location = New System.Drawing.Point(281, 40)
        Me.cbTPROF2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPROF2.Name = "cbTPROF2"
        Me.cbTPROF2.Size = New System.Drawing.Size(15, 14)
        Me.cbTPROF2.TabIndex = 16
        Me.cbTPROF2.UseVisualStyleBackColor = True
        '
        'cbTPROF1
        '
        Me.cbTPROF1.AutoSize = True
        Me.cbTPROF1.Location = New System.Drawing.Point(251, 40)
        Me.cbTPROF1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPROF1.Name = "cbTPROF1"
        Me.cbTPROF1.Size = New System.Drawing.Size(15, 14)
        Me.cbTPROF1.TabIndex = 15
        Me.cbTPROF1.UseVisualStyleBackColor = True
        '
        'cbTPROFNOB
        '
        Me.cbTPROFNOB.AutoSize = True
        Me.cbTPROFNOB.Location = New System.Drawing.Point(215, 40)
        Me.cbTPROFNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPROFNOB.Name = "cbTPROFNOB"
        Me.cbTPROFNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTPROFNOB.TabIndex = 14
        Me.cbTPROFNOB.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(371, 16)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 15)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "5"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(341, 16)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 15)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "4"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(311, 16)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 15)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "3"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(281, 16)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 15)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "2"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(251, 16)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 15)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(206, 16)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 15)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "NOB"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(22, 265)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(117, 15)
        Me.Label37.TabIndex = 76
        Me.Label37.Text = "Tactical Performance"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(22, 235)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(147, 15)
        Me.Label35.TabIndex = 68
        Me.Label35.Text = "Mission Accomplishment/"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(22, 206)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 15)
        Me.Label34.TabIndex = 60
        Me.Label34.Text = "Leadership"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(22, 178)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 15)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "Teamwork"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(22, 148)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(167, 15)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "Personal Job Accomplishment"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(22, 120)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(148, 15)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "Military Bearing/Character"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(22, 90)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(106, 15)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "Equal Opportunity"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(22, 61)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 15)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Quality of Work"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(22, 33)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(137, 15)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "Professional Knowledge"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(22, 16)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Traits"
        '
        'LineShape14
        '
        Me.LineShape14.BackColor = System.Drawing.Color.Black
        Me.LineShape14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape14.Location = New System.Drawing.Point(17, 263)
        Me.LineShape14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.Size = New System.Drawing.Size(373, 1)
        Me.LineShape14.TabIndex = 102
        '
        'LineShape13
        '
        Me.LineShape13.BackColor = System.Drawing.Color.Black
        Me.LineShape13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape13.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape13.Location = New System.Drawing.Point(17, 235)
        Me.LineShape13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.Size = New System.Drawing.Size(373, 1)
        Me.LineShape13.TabIndex = 101
        '
        'LineShape12
        '
        Me.LineShape12.BackColor = System.Drawing.Color.Black
        Me.LineShape12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape12.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape12.Location = New System.Drawing.Point(17, 206)
        Me.LineShape12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.Size = New System.Drawing.Size(373, 1)
        Me.LineShape12.TabIndex = 100
        '
        'LineShape11
        '
        Me.LineShape11.BackColor = System.Drawing.Color.Black
        Me.LineShape11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape11.Location = New System.Drawing.Point(17, 176)
        Me.LineShape11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.Size = New System.Drawing.Size(373, 1)
        Me.LineShape11.TabIndex = 99
        '
        'LineShape10
        '
        Me.LineShape10.BackColor = System.Drawing.Color.Black
        Me.LineShape10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape10.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape10.Location = New System.Drawing.Point(17, 148)
        Me.LineShape10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.Size = New System.Drawing.Size(373, 1)
        Me.LineShape10.TabIndex = 98
        '
        'LineShape9
        '
        Me.LineShape9.BackColor = System.Drawing.Color.Black
        Me.LineShape9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape9.Location = New System.Drawing.Point(17, 118)
        Me.LineShape9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.Size = New System.Drawing.Size(373, 1)
        Me.LineShape9.TabIndex = 97
        '
        'LineShape8
        '
        Me.LineShape8.BackColor = System.Drawing.Color.Black
        Me.LineShape8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape8.Location = New System.Drawing.Point(17, 89)
        Me.LineShape8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.Size = New System.Drawing.Size(373, 1)
        Me.LineShape8.TabIndex = 96
        '
        'LineShape7
        '
        Me.LineShape7.BackColor = System.Drawing.Color.Black
        Me.LineShape7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape7.Location = New System.Drawing.Point(17, 61)
        Me.LineShape7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.Size = New System.Drawing.Size(373, 1)
        Me.LineShape7.TabIndex = 95
        '
        'LineShape6
        '
        Me.LineShape6.BackColor = System.Drawing.Color.Black
        Me.LineShape6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape6.Location = New System.Drawing.Point(201, 14)
        Me.LineShape6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.Size = New System.Drawing.Size(1, 278)
        Me.LineShape6.TabIndex = 5
        '
        'LineShape5
        '
        Me.LineShape5.BackColor = System.Drawing.Color.Black
        Me.LineShape5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape5.Location = New System.Drawing.Point(363, 14)
        Me.LineShape5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.Size = New System.Drawing.Size(1, 278)
        Me.LineShape5.TabIndex = 101
        '
        'LineShape4
        '
        Me.LineShape4.BackColor = System.Drawing.Color.Black
        Me.LineShape4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape4.Location = New System.Drawing.Point(333, 14)
        Me.LineShape4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.Size = New System.Drawing.Size(1, 278)
        Me.LineShape4.TabIndex = 102
        '
        'LineShape3
        '
        Me.LineShape3.BackColor = System.Drawing.Color.Black
        Me.LineShape3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape3.Location = New System.Drawing.Point(303, 14)
        Me.LineShape3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.Size = New System.Drawing.Size(1, 278)
        Me.LineShape3.TabIndex = 103
        '
        'LineShape2
        '
        Me.LineShape2.BackColor = System.Drawing.Color.Black
        Me.LineShape2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape2.Location = New System.Drawing.Point(273, 14)
        Me.LineShape2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.Size = New System.Drawing.Size(1, 278)
        Me.LineShape2.TabIndex = 104
        '
        'LineShape1
        '
        Me.LineShape1.BackColor = System.Drawing.Color.Black
        Me.LineShape1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape1.Location = New System.Drawing.Point(243, 14)
        Me.LineShape1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.Size = New System.Drawing.Size(1, 278)
        Me.LineShape1.TabIndex = 6
        '
        'LineShape25
        '
        Me.LineShape25.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.LineShape25.BackColor = System.Drawing.Color.Black
        Me.LineShape25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape25.Location = New System.Drawing.Point(17, 31)
        Me.LineShape25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape25.Name = "LineShape25"
        Me.LineShape25.Size = New System.Drawing.Size(373, 1)
        Me.LineShape25.TabIndex = 2
        '
        'tbTQualifications
        '
        Me.tbTQualifications.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTQualifications.Location = New System.Drawing.Point(345, 326)
        Me.tbTQualifications.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTQualifications.Multiline = True
        Me.tbTQualifications.Name = "tbTQualifications"
        Me.tbTQualifications.Size = New System.Drawing.Size(314, 111)
        Me.tbTQualifications.TabIndex = 93
        '
        'tbTComments
        '
        Me.tbTComments.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTComments.Location = New System.Drawing.Point(2, 326)
        Me.tbTComments.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTComments.Multiline = True
        Me.tbTComments.Name = "tbTComments"
        Me.tbTComments.Size = New System.Drawing.Size(314, 111)
        Me.tbTComments.TabIndex = 91
        '
        'tbTRater
        '
        Me.tbTRater.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRater.Location = New System.Drawing.Point(406, 165)
        Me.tbTRater.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRater.MaxLength = 18
        Me.tbTRater.Name = "tbTRater"
        Me.tbTRater.Size = New System.Drawing.Size(253, 26)
        Me.tbTRater.TabIndex = 89
        '
        'tbTRecommendB
        '
        Me.tbTRecommendB.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRecommendB.Location = New System.Drawing.Point(406, 83)
        Me.tbTRecommendB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRecommendB.MaxLength = 20
        Me.tbTRecommendB.Name = "tbTRecommendB"
        Me.tbTRecommendB.Size = New System.Drawing.Size(253, 26)
        Me.tbTRecommendB.TabIndex = 87
        '
        'tbTRecommendA
        '
        Me.tbTRecommendA.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRecommendA.Location = New System.Drawing.Point(406, 55)
        Me.tbTRecommendA.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRecommendA.MaxLength = 20
        Me.tbTRecommendA.Name = "tbTRecommendA"
        Me.tbTRecommendA.Size = New System.Drawing.Size(253, 26)
        Me.tbTRecommendA.TabIndex = 86
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(345, 308)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(217, 15)
        Me.Label47.TabIndex = 92
        Me.Label47.Text = "Block 44 - Qualifications/Achievements"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(2, 308)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(220, 15)
        Me.Label45.TabIndex = 90
        Me.Label45.Text = "Block 43/41 - Comments on Performance"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(406, 148)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(195, 15)
        Me.Label46.TabIndex = 88
        Me.Label46.Text = "Block 42/NA - Rater Name and Rate"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(406, 37)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(213, 15)
        Me.Label44.TabIndex = 85
        Me.Label44.Text = "Block 41/40 - Career Recommendations"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label100)
        Me.TabPage4.Controls.Add(Me.Label81)
        Me.TabPage4.Controls.Add(Me.Label82)
        Me.TabPage4.Controls.Add(Me.Label83)
        Me.TabPage4.Controls.Add(Me.Label98)
        Me.TabPage4.Controls.Add(Me.Label97)
        Me.TabPage4.Controls.Add(Me.tbTRSAddress1)
        Me.TabPage4.Controls.Add(Me.mbTRSPhone)
        Me.TabPage4.Controls.Add(Me.mbTRSDSN)
        Me.TabPage4.Controls.Add(Me.coTRSState)
        Me.TabPage4.Controls.Add(Me.mbTRSZipCd)
        Me.TabPage4.Controls.Add(Me.tbTRSAddress2)
        Me.TabPage4.Controls.Add(Me.tbTRSCity)
        Me.TabPage4.Controls.Add(Me.Label79)
        Me.TabPage4.Controls.Add(Me.LineShape21)
        Me.TabPage4.Controls.Add(Me.LineShape20)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Controls.Add(Me.Label77)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.tbTRSInfo)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.cbTStatementNo)
        Me.TabPage4.Controls.Add(Me.cbTStatementYes)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.tbTSeniorRater)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.tbTSummaryEP)
        Me.TabPage4.Controls.Add(Me.tbTSummaryMP)
        Me.TabPage4.Controls.Add(Me.tbTSummaryProm)
        Me.TabPage4.Controls.Add(Me.tbTSummaryProg)
        Me.TabPage4.Controls.Add(Me.tbTSummarySP)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.cbTPromRecEP)
        Me.TabPage4.Controls.Add(Me.cbTPromRecMP)
        Me.TabPage4.Controls.Add(Me.cbTPromRecProm)
        Me.TabPage4.Controls.Add(Me.cbTPromRecProg)
        Me.TabPage4.Controls.Add(Me.cbTPromRecSP)
        Me.TabPage4.Controls.Add(Me.cbTPromRecNOB)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.LineShape19)
        Me.TabPage4.Controls.Add(Me.LineShape18)
        Me.TabPage4.Controls.Add(Me.LineShape17)
        Me.TabPage4.Controls.Add(Me.LineShape16)
        Me.TabPage4.Controls.Add(Me.LineShape15)
        Me.TabPage4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(662, 440)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Blocks 45-52"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(230, 274)
        Me.Label100.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(129, 15)
        Me.Label100.TabIndex = 44
        Me.Label100.Text = "(Chief and Fitrep Only)"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(13, 224)
        Me.Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(113, 15)
        Me.Label81.TabIndex = 36
        Me.Label81.Text = "City/State/Zip Code"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(13, 202)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(59, 15)
        Me.Label82.TabIndex = 34
        Me.Label82.Text = "Address2"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(13, 182)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(59, 15)
        Me.Label83.TabIndex = 32
        Me.Label83.Text = "Address1"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label98.Location = New System.Drawing.Point(15, 245)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(46, 16)
        Me.Label98.TabIndex = 40
        Me.Label98.Text = "Phone:"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label97.Location = New System.Drawing.Point(17, 272)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(39, 16)
        Me.Label97.TabIndex = 42
        Me.Label97.Text = "DSN:"
        '
        'tbTRSAddress1
        '
        Me.tbTRSAddress1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbTRSAddress1.Location = New System.Drawing.Point(133, 178)
        Me.tbTRSAddress1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSAddress1.MaxLength = 30
        Me.tbTRSAddress1.Name = "tbTRSAddress1"
        Me.tbTRSAddress1.Size = New System.Drawing.Size(300, 23)
        Me.tbTRSAddress1.TabIndex = 33
        '
        'mbTRSPhone
        '
        Me.mbTRSPhone.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbTRSPhone.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbTRSPhone.Location = New System.Drawing.Point(133, 243)
        Me.mbTRSPhone.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.mbTRSPhone.Mask = "999-000-0000"
        Me.mbTRSPhone.Name = "mbTRSPhone"
        Me.mbTRSPhone.Size = New System.Drawing.Size(88, 23)
        Me.mbTRSPhone.TabIndex = 41
        Me.mbTRSPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mbTRSDSN
        '
        Me.mbTRSDSN.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbTRSDSN.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbTRSDSN.Location = New System.Drawing.Point(133, 270)
        Me.mbTRSDSN.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.mbTRSDSN.Mask = "000-0000"
        Me.mbTRSDSN.Name = "mbTRSDSN"
        Me.mbTRSDSN.Size = New System.Drawing.Size(62, 23)
        Me.mbTRSDSN.TabIndex = 43
        Me.mbTRSDSN.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'coTRSState
        '
        Me.coTRSState.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.coTRSState.Location = New System.Drawing.Point(289, 220)
        Me.coTRSState.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.coTRSState.MaxLength = 2
        Me.coTRSState.Name = "coTRSState"
        Me.coTRSState.Size = New System.Drawing.Size(49, 23)
        Me.coTRSState.TabIndex = 38
        '
        'mbTRSZipCd
        '
        Me.mbTRSZipCd.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbTRSZipCd.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbTRSZipCd.Location = New System.Drawing.Point(343, 221)
        Me.mbTRSZipCd.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.mbTRSZipCd.Mask = "00000-9999"
        Me.mbTRSZipCd.Name = "mbTRSZipCd"
        Me.mbTRSZipCd.Size = New System.Drawing.Size(85, 23)
        Me.mbTRSZipCd.TabIndex = 39
        Me.mbTRSZipCd.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbTRSAddress2
        '
        Me.tbTRSAddress2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbTRSAddress2.Location = New System.Drawing.Point(133, 198)
        Me.tbTRSAddress2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSAddress2.MaxLength = 30
        Me.tbTRSAddress2.Name = "tbTRSAddress2"
        Me.tbTRSAddress2.Size = New System.Drawing.Size(300, 23)
        Me.tbTRSAddress2.TabIndex = 35
        '
        'tbTRSCity
        '
        Me.tbTRSCity.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbTRSCity.Location = New System.Drawing.Point(133, 220)
        Me.tbTRSCity.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSCity.MaxLength = 15
        Me.tbTRSCity.Name = "tbTRSCity"
        Me.tbTRSCity.Size = New System.Drawing.Size(150, 23)
        Me.tbTRSCity.TabIndex = 37
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(99, 102)
        Me.Label79.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(57, 48)
        Me.Label79.TabIndex = 22
        '
        'LineShape21
        '
        Me.LineShape21.BackColor = System.Drawing.Color.Black
        Me.LineShape21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape21.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape21.Location = New System.Drawing.Point(9, 102)
        Me.LineShape21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape21.Name = "LineShape21"
        Me.LineShape21.Size = New System.Drawing.Size(442, 1)
        Me.LineShape21.TabIndex = 20
        '
        'LineShape20
        '
        Me.LineShape20.BackColor = System.Drawing.Color.Black
        Me.LineShape20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape20.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape20.Location = New System.Drawing.Point(394, 22)
        Me.LineShape20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape20.Name = "LineShape20"
        Me.LineShape20.Size = New System.Drawing.Size(1, 128)
        Me.LineShape20.TabIndex = 10
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Black
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label78.Location = New System.Drawing.Point(99, 22)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(354, 1)
        Me.Label78.TabIndex = 0
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Black
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label77.Location = New System.Drawing.Point(453, 24)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1, 128)
        Me.Label77.TabIndex = 28
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Black
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label50.Location = New System.Drawing.Point(99, 22)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(1, 128)
        Me.Label50.TabIndex = 1
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Black
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label49.Location = New System.Drawing.Point(11, 150)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(442, 1)
        Me.Label49.TabIndex = 30
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Black
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label36.Location = New System.Drawing.Point(11, 61)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(442, 1)
        Me.Label36.TabIndex = 12
        '
        'tbTRSInfo
        '
        Me.tbTRSInfo.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRSInfo.Location = New System.Drawing.Point(9, 369)
        Me.tbTRSInfo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSInfo.Multiline = True
        Me.tbTRSInfo.Name = "tbTRSInfo"
        Me.tbTRSInfo.Size = New System.Drawing.Size(645, 57)
        Me.tbTRSInfo.TabIndex = 51
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(9, 347)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(576, 15)
        Me.Label66.TabIndex = 50
        Me.Label66.Text = "Block 52/47 - Name, Grade, Command, UIC, and signature of regular Reporting Senio" & _
            "r on Concurrent Report"
        '
        'cbTStatementNo
        '
        Me.cbTStatementNo.AutoSize = True
        Me.cbTStatementNo.Location = New System.Drawing.Point(387, 323)
        Me.cbTStatementNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTStatementNo.Name = "cbTStatementNo"
        Me.cbTStatementNo.Size = New System.Drawing.Size(42, 19)
        Me.cbTStatementNo.TabIndex = 49
        Me.cbTStatementNo.Text = "No"
        Me.cbTStatementNo.UseVisualStyleBackColor = True
        '
        'cbTStatementYes
        '
        Me.cbTStatementYes.AutoSize = True
        Me.cbTStatementYes.Location = New System.Drawing.Point(321, 323)
        Me.cbTStatementYes.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTStatementYes.Name = "cbTStatementYes"
        Me.cbTStatementYes.Size = New System.Drawing.Size(45, 19)
        Me.cbTStatementYes.TabIndex = 48
        Me.cbTStatementYes.Text = "Yes"
        Me.cbTStatementYes.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(9, 323)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(274, 15)
        Me.Label65.TabIndex = 47
        Me.Label65.Text = "Block 51/46 - Member Intent to submit a statement"
        '
        'tbTSeniorRater
        '
        Me.tbTSeniorRater.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTSeniorRater.Location = New System.Drawing.Point(157, 297)
        Me.tbTSeniorRater.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTSeniorRater.MaxLength = 18
        Me.tbTSeniorRater.Name = "tbTSeniorRater"
        Me.tbTSeniorRater.Size = New System.Drawing.Size(291, 26)
        Me.tbTSeniorRater.TabIndex = 46
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(9, 300)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(149, 15)
        Me.Label64.TabIndex = 45
        Me.Label64.Text = "Block 49/NA - Senior Rater"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(9, 163)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(232, 15)
        Me.Label63.TabIndex = 31
        Me.Label63.Text = "Block 48/44/51 - Reporting Senior Address"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(409, 27)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(34, 30)
        Me.Label62.TabIndex = 11
        Me.Label62.Text = "Early" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prom"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(347, 27)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(36, 30)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Must" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prom"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(289, 35)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(34, 15)
        Me.Label58.TabIndex = 7
        Me.Label58.Text = "Prom"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(229, 35)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(32, 15)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "Prog"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(171, 27)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(32, 30)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = " Sig" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prob"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(115, 35)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(33, 15)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "NOB"
        '
        'tbTSummaryEP
        '
        Me.tbTSummaryEP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTSummaryEP.Location = New System.Drawing.Point(409, 115)
        Me.tbTSummaryEP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTSummaryEP.MaxLength = 1
        Me.tbTSummaryEP.Name = "tbTSummaryEP"
        Me.tbTSummaryEP.Size = New System.Drawing.Size(31, 26)
        Me.tbTSummaryEP.TabIndex = 27
        '
        'tbTSummaryMP
        '
        Me.tbTSummaryMP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTSummaryMP.Location = New System.Drawing.Point(349, 115)
        Me.tbTSummaryMP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTSummaryMP.MaxLength = 1
        Me.tbTSummaryMP.Name = "tbTSummaryMP"
        Me.tbTSummaryMP.Size = New System.Drawing.Size(31, 26)
        Me.tbTSummaryMP.TabIndex = 26
        '
        'tbTSummaryProm
        '
        Me.tbTSummaryProm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTSummaryProm.Location = New System.Drawing.Point(289, 115)
        Me.tbTSummaryProm.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTSummaryProm.MaxLength = 1
        Me.tbTSummaryProm.Name = "tbTSummaryProm"
        Me.tbTSummaryProm.Size = New System.Drawing.Size(31, 26)
        Me.tbTSummaryProm.TabIndex = 25
        '
        'tbTSummaryProg
        '
        Me.tbTSummaryProg.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTSummaryProg.Location = New System.Drawing.Point(229, 115)
        Me.tbTSummaryProg.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTSummaryProg.MaxLength = 1
        Me.tbTSummaryProg.Name = "tbTSummaryProg"
        Me.tbTSummaryProg.Size = New System.Drawing.Size(31, 26)
        Me.tbTSummaryProg.TabIndex = 24
        '
        'tbTSummarySP
        '
        Me.tbTSummarySP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTSummarySP.Location = New System.Drawing.Point(169, 115)
        Me.tbTSummarySP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTSummarySP.MaxLength = 1
        Me.tbTSummarySP.Name = "tbTSummarySP"
        Me.tbTSummarySP.Size = New System.Drawing.Size(31, 26)
        Me.tbTSummarySP.TabIndex = 23
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbTRetentionNo)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.cbTRetentionYes)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Location = New System.Drawing.Point(477, 38)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox5.Size = New System.Drawing.Size(173, 92)
        Me.GroupBox5.TabIndex = 29
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Block 47/NA - Retention"
        '
        'cbTRetentionNo
        '
        Me.cbTRetentionNo.AutoSize = True
        Me.cbTRetentionNo.Location = New System.Drawing.Point(14, 29)
        Me.cbTRetentionNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTRetentionNo.Name = "cbTRetentionNo"
        Me.cbTRetentionNo.Size = New System.Drawing.Size(15, 14)
        Me.cbTRetentionNo.TabIndex = 0
        Me.cbTRetentionNo.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(34, 29)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(108, 15)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "Not Recommended"
        '
        'cbTRetentionYes
        '
        Me.cbTRetentionYes.AutoSize = True
        Me.cbTRetentionYes.Location = New System.Drawing.Point(14, 59)
        Me.cbTRetentionYes.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTRetentionYes.Name = "cbTRetentionYes"
        Me.cbTRetentionYes.Size = New System.Drawing.Size(15, 14)
        Me.cbTRetentionYes.TabIndex = 2
        Me.cbTRetentionYes.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(34, 59)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(85, 15)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "Recommended"
        '
        'cbTPromRecEP
        '
        Me.cbTPromRecEP.AutoSize = True
        Me.cbTPromRecEP.Location = New System.Drawing.Point(418, 76)
        Me.cbTPromRecEP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPromRecEP.Name = "cbTPromRecEP"
        Me.cbTPromRecEP.Size = New System.Drawing.Size(15, 14)
        Me.cbTPromRecEP.TabIndex = 19
        Me.cbTPromRecEP.UseVisualStyleBackColor = True
        '
        'cbTPromRecMP
        '
        Me.cbTPromRecMP.AutoSize = True
        Me.cbTPromRecMP.Location = New System.Drawing.Point(358, 76)
        Me.cbTPromRecMP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPromRecMP.Name = "cbTPromRecMP"
        Me.cbTPromRecMP.Size = New System.Drawing.Size(15, 14)
        Me.cbTPromRecMP.TabIndex = 18
        Me.cbTPromRecMP.UseVisualStyleBackColor = True
        '
        'cbTPromRecProm
        '
        Me.cbTPromRecProm.AutoSize = True
        Me.cbTPromRecProm.Location = New System.Drawing.Point(298, 76)
        Me.cbTPromRecProm.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPromRecProm.Name = "cbTPromRecProm"
        Me.cbTPromRecProm.Size = New System.Drawing.Size(15, 14)
        Me.cbTPromRecProm.TabIndex = 17
        Me.cbTPromRecProm.UseVisualStyleBackColor = True
        '
        'cbTPromRecProg
        '
        Me.cbTPromRecProg.AutoSize = True
        Me.cbTPromRecProg.Location = New System.Drawing.Point(238, 76)
        Me.cbTPromRecProg.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPromRecProg.Name = "cbTPromRecProg"
        Me.cbTPromRecProg.Size = New System.Drawing.Size(15, 14)
        Me.cbTPromRecProg.TabIndex = 16
        Me.cbTPromRecProg.UseVisualStyleBackColor = True
        '
        'cbTPromRecSP
        '
        Me.cbTPromRecSP.AutoSize = True
        Me.cbTPromRecSP.Location = New System.Drawing.Point(178, 76)
        Me.cbTPromRecSP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPromRecSP.Name = "cbTPromRecSP"
        Me.cbTPromRecSP.Size = New System.Drawing.Size(15, 14)
        Me.cbTPromRecSP.TabIndex = 15
        Me.cbTPromRecSP.UseVisualStyleBackColor = True
        '
        'cbTPromRecNOB
        '
        Me.cbTPromRecNOB.AutoSize = True
        Me.cbTPromRecNOB.Location = New System.Drawing.Point(118, 76)
        Me.cbTPromRecNOB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTPromRecNOB.Name = "cbTPromRecNOB"
        Me.cbTPromRecNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbTPromRecNOB.TabIndex = 14
        Me.cbTPromRecNOB.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(13, 111)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(75, 30)
        Me.Label51.TabIndex = 21
        Me.Label51.Text = "Block 46/43 -" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Summary"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 70)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(75, 30)
        Me.Label48.TabIndex = 13
        Me.Label48.Text = "Block 45/42 -" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Individual"
        '
        'LineShape19
        '
        Me.LineShape19.BackColor = System.Drawing.Color.Black
        Me.LineShape19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape19.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape19.Location = New System.Drawing.Point(334, 22)
        Me.LineShape19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape19.Name = "LineShape19"
        Me.LineShape19.Size = New System.Drawing.Size(1, 128)
        Me.LineShape19.TabIndex = 8
        '
        'LineShape18
        '
        Me.LineShape18.BackColor = System.Drawing.Color.Black
        Me.LineShape18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape18.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape18.Location = New System.Drawing.Point(274, 22)
        Me.LineShape18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape18.Name = "LineShape18"
        Me.LineShape18.Size = New System.Drawing.Size(1, 128)
        Me.LineShape18.TabIndex = 6
        '
        'LineShape17
        '
        Me.LineShape17.BackColor = System.Drawing.Color.Black
        Me.LineShape17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape17.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape17.Location = New System.Drawing.Point(214, 22)
        Me.LineShape17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape17.Name = "LineShape17"
        Me.LineShape17.Size = New System.Drawing.Size(1, 128)
        Me.LineShape17.TabIndex = 4
        '
        'LineShape16
        '
        Me.LineShape16.BackColor = System.Drawing.Color.Black
        Me.LineShape16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape16.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape16.Location = New System.Drawing.Point(154, 22)
        Me.LineShape16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.Size = New System.Drawing.Size(1, 128)
        Me.LineShape16.TabIndex = 2
        '
        'LineShape15
        '
        Me.LineShape15.BackColor = System.Drawing.Color.Black
        Me.LineShape15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape15.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape15.Location = New System.Drawing.Point(10, 61)
        Me.LineShape15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.Size = New System.Drawing.Size(1, 89)
        Me.LineShape15.TabIndex = 19
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label84)
        Me.TabPage5.Controls.Add(Me.tbTRSAddress)
        Me.TabPage5.Controls.Add(Me.Label80)
        Me.TabPage5.Controls.Add(Me.Label68)
        Me.TabPage5.Controls.Add(Me.coTCommentsPitch)
        Me.TabPage5.Controls.Add(Me.cbTAutoSummary)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.TabPage5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(662, 440)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Options"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(19, 230)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(232, 15)
        Me.Label84.TabIndex = 5
        Me.Label84.Text = "Block 48/44/51 - Reporting Senior Address"
        '
        'tbTRSAddress
        '
        Me.tbTRSAddress.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTRSAddress.Location = New System.Drawing.Point(258, 180)
        Me.tbTRSAddress.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbTRSAddress.Multiline = True
        Me.tbTRSAddress.Name = "tbTRSAddress"
        Me.tbTRSAddress.ReadOnly = True
        Me.tbTRSAddress.Size = New System.Drawing.Size(314, 111)
        Me.tbTRSAddress.TabIndex = 6
        Me.tbTRSAddress.TabStop = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(141, 48)
        Me.Label80.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(89, 15)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "No longer used"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(5, 48)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(82, 15)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "Block 43 Pitch"
        '
        'coTCommentsPitch
        '
        Me.coTCommentsPitch.Enabled = False
        Me.coTCommentsPitch.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coTCommentsPitch.FormattingEnabled = True
        Me.coTCommentsPitch.Location = New System.Drawing.Point(131, 42)
        Me.coTCommentsPitch.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.coTCommentsPitch.MaxLength = 8
        Me.coTCommentsPitch.Name = "coTCommentsPitch"
        Me.coTCommentsPitch.Size = New System.Drawing.Size(117, 26)
        Me.coTCommentsPitch.TabIndex = 3
        Me.coTCommentsPitch.TabStop = False
        Me.coTCommentsPitch.Visible = False
        '
        'cbTAutoSummary
        '
        Me.cbTAutoSummary.AutoSize = True
        Me.cbTAutoSummary.Location = New System.Drawing.Point(131, 12)
        Me.cbTAutoSummary.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbTAutoSummary.Name = "cbTAutoSummary"
        Me.cbTAutoSummary.Size = New System.Drawing.Size(15, 14)
        Me.cbTAutoSummary.TabIndex = 1
        Me.cbTAutoSummary.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(5, 12)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(106, 15)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "Auto Summary On"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(417, 523)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(113, 31)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(563, 523)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(113, 31)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'NF_Template
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 562)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbTFolderName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "NF_Template"
        Me.Text = "2.0"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
