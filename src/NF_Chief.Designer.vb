Partial Class NF_Chief
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewChiefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveChiefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintFrontPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintBackPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpellCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidateReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBelreBexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabCBack = New System.Windows.Forms.TabPage()
        Me.tbCComments = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblCommentError21 = New System.Windows.Forms.Label()
        Me.lblCommentError20 = New System.Windows.Forms.Label()
        Me.lblCommentError18 = New System.Windows.Forms.Label()
        Me.lblCommentError17 = New System.Windows.Forms.Label()
        Me.lblCommentError15 = New System.Windows.Forms.Label()
        Me.lblCommentError14 = New System.Windows.Forms.Label()
        Me.lblBlock51DSN = New System.Windows.Forms.Label()
        Me.lblBlock51Phone = New System.Windows.Forms.Label()
        Me.mbCSummaryRank = New System.Windows.Forms.MaskedTextBox()
        Me.tbCRSAddress = New System.Windows.Forms.TextBox()
        Me.coCRRSGrade = New System.Windows.Forms.ComboBox()
        Me.mbCIndTraitAvg = New System.Windows.Forms.MaskedTextBox()
        Me.tbCSumGrpAvg = New System.Windows.Forms.MaskedTextBox()
        Me.mbCRSCA = New System.Windows.Forms.MaskedTextBox()
        Me.tbCSummaryRankOf = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.coCIndPromRecom = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.tbCSummaryEP = New System.Windows.Forms.TextBox()
        Me.tbCSummaryMP = New System.Windows.Forms.TextBox()
        Me.tbCSummaryProm = New System.Windows.Forms.TextBox()
        Me.tbCSummaryProg = New System.Windows.Forms.TextBox()
        Me.tbCSummarySP = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbCRRSMI = New System.Windows.Forms.TextBox()
        Me.tbCRRSCommand = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LineShape69 = New System.Windows.Forms.Label()
        Me.LineShape68 = New System.Windows.Forms.Label()
        Me.cbCMil = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockNum7 = New System.Windows.Forms.TextBox()
        Me.lblCommentError19 = New System.Windows.Forms.Label()
        Me.tbCMilTraitDn = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockDn7 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockTitle7 = New System.Windows.Forms.TextBox()
        Me.cbCMILDN3 = New System.Windows.Forms.TextBox()
        Me.cbCMILDN2 = New System.Windows.Forms.TextBox()
        Me.cbCMILDN1 = New System.Windows.Forms.TextBox()
        Me.coCMILTraitGd = New System.Windows.Forms.ComboBox()
        Me.cbCTeam = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockNum6 = New System.Windows.Forms.TextBox()
        Me.lblCommentError16 = New System.Windows.Forms.Label()
        Me.tbCTeamTraitDn = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockDn6 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockTitle6 = New System.Windows.Forms.TextBox()
        Me.cbCTEAMDN3 = New System.Windows.Forms.TextBox()
        Me.cbCTEAMDN2 = New System.Windows.Forms.TextBox()
        Me.cbCTEAMDN1 = New System.Windows.Forms.TextBox()
        Me.coCTEAMTraitGd = New System.Windows.Forms.ComboBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.LineShape44 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbCEO = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockNum5 = New System.Windows.Forms.TextBox()
        Me.lblCommentError13 = New System.Windows.Forms.Label()
        Me.tbCEOTraitDn = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockDn5 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockTitle5 = New System.Windows.Forms.TextBox()
        Me.cbCEODN3 = New System.Windows.Forms.TextBox()
        Me.cbCEODN2 = New System.Windows.Forms.TextBox()
        Me.cbCEODN1 = New System.Windows.Forms.TextBox()
        Me.coCEOTraitGd = New System.Windows.Forms.ComboBox()
        Me.tbCRRSLastName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbCRRSUIC = New System.Windows.Forms.TextBox()
        Me.tbCRRSFI = New System.Windows.Forms.TextBox()
        Me.coCRSState = New System.Windows.Forms.ComboBox()
        Me.mbCRSZipCd = New System.Windows.Forms.MaskedTextBox()
        Me.tbCRSCity = New System.Windows.Forms.TextBox()
        Me.tbCRSAddress2 = New System.Windows.Forms.TextBox()
        Me.tbCRSAddress1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.mbCRSDSN = New System.Windows.Forms.MaskedTextBox()
        Me.mbCRSPhone = New System.Windows.Forms.MaskedTextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.lblBlock40LineLimit = New System.Windows.Forms.Label()
        Me.tbCRSInfo = New System.Windows.Forms.TextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.cbCStatementNo = New System.Windows.Forms.CheckBox()
        Me.cbCStatementYes = New System.Windows.Forms.CheckBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.tbCRecommendB = New System.Windows.Forms.TextBox()
        Me.tbCRecommendA = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.tbCRate = New System.Windows.Forms.TextBox()
        Me.tbCDesig2 = New System.Windows.Forms.TextBox()
        Me.tbCFullName = New System.Windows.Forms.TextBox()
        Me.tbCSocSecNm = New System.Windows.Forms.MaskedTextBox()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.LineShape39 = New System.Windows.Forms.Label()
        Me.LineShape79 = New System.Windows.Forms.Label()
        Me.LineShape75 = New System.Windows.Forms.Label()
        Me.LineShape74 = New System.Windows.Forms.Label()
        Me.LineShape73 = New System.Windows.Forms.Label()
        Me.LineShape67 = New System.Windows.Forms.Label()
        Me.LineShape66 = New System.Windows.Forms.Label()
        Me.LineShape65 = New System.Windows.Forms.Label()
        Me.LineShape62 = New System.Windows.Forms.Label()
        Me.LineShape60 = New System.Windows.Forms.Label()
        Me.LineShape59 = New System.Windows.Forms.Label()
        Me.LineShape58 = New System.Windows.Forms.Label()
        Me.LineShape57 = New System.Windows.Forms.Label()
        Me.LineShape56 = New System.Windows.Forms.Label()
        Me.LineShape51 = New System.Windows.Forms.Label()
        Me.LineShape49 = New System.Windows.Forms.Label()
        Me.LineShape48 = New System.Windows.Forms.Label()
        Me.LineShape47 = New System.Windows.Forms.Label()
        Me.LineShape46 = New System.Windows.Forms.Label()
        Me.LineShape45 = New System.Windows.Forms.Label()
        Me.LineShape43 = New System.Windows.Forms.Label()
        Me.tabCFront = New System.Windows.Forms.TabPage()
        Me.tbCLastName = New System.Windows.Forms.TextBox()
        Me.lblCommentError12 = New System.Windows.Forms.Label()
        Me.lblCommentError11 = New System.Windows.Forms.Label()
        Me.lblCommentError9 = New System.Windows.Forms.Label()
        Me.lblCommentError8 = New System.Windows.Forms.Label()
        Me.lblCommentError6 = New System.Windows.Forms.Label()
        Me.lblCommentError5 = New System.Windows.Forms.Label()
        Me.lblCommentError3 = New System.Windows.Forms.Label()
        Me.lblCommentError2 = New System.Windows.Forms.Label()
        Me.tbCFirstName = New System.Windows.Forms.TextBox()
        Me.tbCCounselerLN = New System.Windows.Forms.TextBox()
        Me.tbCCounselerFI = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tbCCounseler = New System.Windows.Forms.TextBox()
        Me.tbCCounselerMI = New System.Windows.Forms.TextBox()
        Me.tbCParent = New System.Windows.Forms.TextBox()
        Me.tbCMbrGrade = New System.Windows.Forms.TextBox()
        Me.coCRSGrade = New System.Windows.Forms.ComboBox()
        Me.tbCReportingSenior = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbCSuffix = New System.Windows.Forms.TextBox()
        Me.tbCMI = New System.Windows.Forms.TextBox()
        Me.LineShape25 = New System.Windows.Forms.Label()
        Me.LineShape32 = New System.Windows.Forms.Label()
        Me.LineShape38 = New System.Windows.Forms.Label()
        Me.cbCMis = New System.Windows.Forms.TextBox()
        Me.cbCProf = New System.Windows.Forms.TextBox()
        Me.LineShape40 = New System.Windows.Forms.Label()
        Me.LineShape37 = New System.Windows.Forms.Label()
        Me.cbCTac = New System.Windows.Forms.TextBox()
        Me.LineShape36 = New System.Windows.Forms.Label()
        Me.cbCLead = New System.Windows.Forms.TextBox()
        Me.LineShape35 = New System.Windows.Forms.Label()
        Me.LineShape31 = New System.Windows.Forms.Label()
        Me.tbCTraitBlockNum1 = New System.Windows.Forms.TextBox()
        Me.lblCommentError10 = New System.Windows.Forms.Label()
        Me.lblCommentError7 = New System.Windows.Forms.Label()
        Me.lblCommentError4 = New System.Windows.Forms.Label()
        Me.lblCommentError1 = New System.Windows.Forms.Label()
        Me.coCMISTraitGd = New System.Windows.Forms.ComboBox()
        Me.coCPROFTraitGd = New System.Windows.Forms.ComboBox()
        Me.coCTACTraitGd = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.tbCMisTraitDn = New System.Windows.Forms.TextBox()
        Me.tbCProfTraitDn = New System.Windows.Forms.TextBox()
        Me.tbCTacTraitDn = New System.Windows.Forms.TextBox()
        Me.tbCLeadTraitDn = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockDn4 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockTitle4 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockNum4 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockDn3 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockTitle3 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockNum3 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockDn2 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockTitle2 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockNum2 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockDn1 = New System.Windows.Forms.TextBox()
        Me.tbCTraitBlockTitle1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbCMISDN3 = New System.Windows.Forms.TextBox()
        Me.cbCMISDN2 = New System.Windows.Forms.TextBox()
        Me.cbCMISDN1 = New System.Windows.Forms.TextBox()
        Me.cbCPROFDN3 = New System.Windows.Forms.TextBox()
        Me.cbCPROFDN2 = New System.Windows.Forms.TextBox()
        Me.cbCPROFDN1 = New System.Windows.Forms.TextBox()
        Me.cbCTACDN3 = New System.Windows.Forms.TextBox()
        Me.cbCTACDN2 = New System.Windows.Forms.TextBox()
        Me.cbCTACDN1 = New System.Windows.Forms.TextBox()
        Me.cbCLEADDN3 = New System.Windows.Forms.TextBox()
        Me.cbCLEADDN2 = New System.Windows.Forms.TextBox()
        Me.cbCLEADDN1 = New System.Windows.Forms.TextBox()
        Me.coCLEADTraitGd = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbCRSMI = New System.Windows.Forms.TextBox()
        Me.tbCRSFI = New System.Windows.Forms.TextBox()
        Me.dteCPhysicalReadiness = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblBlock29 = New System.Windows.Forms.Label()
        Me.lblBlock28 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.cbCOpsCdr = New System.Windows.Forms.CheckBox()
        Me.coCDateCounseled = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.tbCPrimaryDuty = New System.Windows.Forms.TextBox()
        Me.tbCDuties = New System.Windows.Forms.TextBox()
        Me.tbCRSUIC = New System.Windows.Forms.TextBox()
        Me.tbCRSTitle = New System.Windows.Forms.TextBox()
        Me.tbCRSDesig = New System.Windows.Forms.TextBox()
        Me.tbCRSLastName = New System.Windows.Forms.TextBox()
        Me.coCPhysicalReadiness2 = New System.Windows.Forms.ComboBox()
        Me.tbCShipStation = New System.Windows.Forms.TextBox()
        Me.coCRate = New System.Windows.Forms.ComboBox()
        Me.tbCDesig1 = New System.Windows.Forms.TextBox()
        Me.tbCUIC = New System.Windows.Forms.TextBox()
        Me.tbCAchievements = New System.Windows.Forms.TextBox()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.tbCRSocSecNm = New System.Windows.Forms.MaskedTextBox()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.coCBilletSubcat = New System.Windows.Forms.ComboBox()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.cbCConcurrent = New System.Windows.Forms.CheckBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.cbCRegular = New System.Windows.Forms.CheckBox()
        Me.cbCNOB = New System.Windows.Forms.CheckBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.dteCToDate = New System.Windows.Forms.DateTimePicker()
        Me.dteCFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.cbCSpecial = New System.Windows.Forms.CheckBox()
        Me.cbCFrocking = New System.Windows.Forms.CheckBox()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.cbCDetInd = New System.Windows.Forms.CheckBox()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.lblCPeriodic = New System.Windows.Forms.Label()
        Me.cbCPeriodic = New System.Windows.Forms.CheckBox()
        Me.lblCRptType = New System.Windows.Forms.Label()
        Me.dteCDateReported = New System.Windows.Forms.DateTimePicker()
        Me.lblCDateReported = New System.Windows.Forms.Label()
        Me.coCPromotionStatus = New System.Windows.Forms.ComboBox()
        Me.lblCPromotionStatus = New System.Windows.Forms.Label()
        Me.lblCShipStation = New System.Windows.Forms.Label()
        Me.lblCUIC = New System.Windows.Forms.Label()
        Me.cbCATADSW = New System.Windows.Forms.CheckBox()
        Me.cbCInactive = New System.Windows.Forms.CheckBox()
        Me.cbCTAR = New System.Windows.Forms.CheckBox()
        Me.cbCActive = New System.Windows.Forms.CheckBox()
        Me.lblCType1 = New System.Windows.Forms.Label()
        Me.mbCSocSecNm = New System.Windows.Forms.MaskedTextBox()
        Me.lblCSocSecNm1 = New System.Windows.Forms.Label()
        Me.lblCDesig1 = New System.Windows.Forms.Label()
        Me.lblCRate1 = New System.Windows.Forms.Label()
        Me.lblCName1 = New System.Windows.Forms.Label()
        Me.lblCRpt1 = New System.Windows.Forms.Label()
        Me.LineShape42 = New System.Windows.Forms.Label()
        Me.LineShape41 = New System.Windows.Forms.Label()
        Me.LineShape30 = New System.Windows.Forms.Label()
        Me.LineShape28 = New System.Windows.Forms.Label()
        Me.LineShape27 = New System.Windows.Forms.Label()
        Me.LineShape26 = New System.Windows.Forms.Label()
        Me.LineShape23 = New System.Windows.Forms.Label()
        Me.LineShape22 = New System.Windows.Forms.Label()
        Me.LineShape21 = New System.Windows.Forms.Label()
        Me.LineShape20 = New System.Windows.Forms.Label()
        Me.LineShape19 = New System.Windows.Forms.Label()
        Me.LineShape18 = New System.Windows.Forms.Label()
        Me.LineShape17 = New System.Windows.Forms.Label()
        Me.LineShape16 = New System.Windows.Forms.Label()
        Me.LineShape15 = New System.Windows.Forms.Label()
        Me.LineShape14 = New System.Windows.Forms.Label()
        Me.LineShape13 = New System.Windows.Forms.Label()
        Me.LineShape12 = New System.Windows.Forms.Label()
        Me.LineShape11 = New System.Windows.Forms.Label()
        Me.LineShape10 = New System.Windows.Forms.Label()
        Me.LineShape9 = New System.Windows.Forms.Label()
        Me.LineShape8 = New System.Windows.Forms.Label()
        Me.LineShape7 = New System.Windows.Forms.Label()
        Me.LineShape6 = New System.Windows.Forms.Label()
        Me.LineShape5 = New System.Windows.Forms.Label()
        Me.LineShape4 = New System.Windows.Forms.Label()
        Me.LineShape3 = New System.Windows.Forms.Label()
        Me.LineShape2 = New System.Windows.Forms.Label()
        Me.LineShape1 = New System.Windows.Forms.Label()
        Me.tabChief = New System.Windows.Forms.TabControl()
        Me.MenuStrip1.SuspendLayout()
        Me.tabCBack.SuspendLayout()
        Me.tabCFront.SuspendLayout()
        Me.tabChief.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(1010, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewChiefToolStripMenuItem, Me.SaveChiefToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintFrontPageToolStripMenuItem, Me.PrintBackPageToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewChiefToolStripMenuItem
        '
        Me.NewChiefToolStripMenuItem.Name = "NewChiefToolStripMenuItem"
        Me.NewChiefToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.NewChiefToolStripMenuItem.Text = "New Chief"
        '
        'SaveChiefToolStripMenuItem
        '
        Me.SaveChiefToolStripMenuItem.Name = "SaveChiefToolStripMenuItem"
        Me.SaveChiefToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SaveChiefToolStripMenuItem.Text = "Save Chief"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PrintFrontPageToolStripMenuItem
        '
        Me.PrintFrontPageToolStripMenuItem.Name = "PrintFrontPageToolStripMenuItem"
        Me.PrintFrontPageToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.PrintFrontPageToolStripMenuItem.Text = "Print Front Page"
        '
        'PrintBackPageToolStripMenuItem
        '
        Me.PrintBackPageToolStripMenuItem.Name = "PrintBackPageToolStripMenuItem"
        Me.PrintBackPageToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.PrintBackPageToolStripMenuItem.Text = "Print Back Page"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoSummaryToolStripMenuItem, Me.SpellCheckToolStripMenuItem, Me.ValidateReportToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(47, 22)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'AutoSummaryToolStripMenuItem
        '
        Me.AutoSummaryToolStripMenuItem.Name = "AutoSummaryToolStripMenuItem"
        Me.AutoSummaryToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AutoSummaryToolStripMenuItem.Text = "Auto Summary"
        '
        'SpellCheckToolStripMenuItem
        '
        Me.SpellCheckToolStripMenuItem.Name = "SpellCheckToolStripMenuItem"
        Me.SpellCheckToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SpellCheckToolStripMenuItem.Text = "Spell Check"
        '
        'ValidateReportToolStripMenuItem
        '
        Me.ValidateReportToolStripMenuItem.Name = "ValidateReportToolStripMenuItem"
        Me.ValidateReportToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ValidateReportToolStripMenuItem.Text = "Validate Report"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternetHelpToolStripMenuItem, Me.AboutBelreBexToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'InternetHelpToolStripMenuItem
        '
        Me.InternetHelpToolStripMenuItem.Name = "InternetHelpToolStripMenuItem"
        Me.InternetHelpToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.InternetHelpToolStripMenuItem.Text = "MyNavy HR Help"
        '
        'AboutBelreBexToolStripMenuItem
        '
        Me.AboutBelreBexToolStripMenuItem.Name = "AboutBelreBexToolStripMenuItem"
        Me.AboutBelreBexToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AboutBelreBexToolStripMenuItem.Text = "About BelreBex"
        '
        'tabCBack
        '
        Me.tabCBack.AutoScroll = True
        Me.tabCBack.BackColor = System.Drawing.Color.White
        Me.tabCBack.Controls.Add(Me.tbCComments)
        Me.tabCBack.Controls.Add(Me.Label25)
        Me.tabCBack.Controls.Add(Me.lblCommentError21)
        Me.tabCBack.Controls.Add(Me.lblCommentError20)
        Me.tabCBack.Controls.Add(Me.lblCommentError18)
        Me.tabCBack.Controls.Add(Me.lblCommentError17)
        Me.tabCBack.Controls.Add(Me.lblCommentError15)
        Me.tabCBack.Controls.Add(Me.lblCommentError14)
        Me.tabCBack.Controls.Add(Me.lblBlock51DSN)
        Me.tabCBack.Controls.Add(Me.lblBlock51Phone)
        Me.tabCBack.Controls.Add(Me.mbCSummaryRank)
        Me.tabCBack.Controls.Add(Me.tbCRSAddress)
        Me.tabCBack.Controls.Add(Me.coCRRSGrade)
        Me.tabCBack.Controls.Add(Me.mbCIndTraitAvg)
        Me.tabCBack.Controls.Add(Me.tbCSumGrpAvg)
        Me.tabCBack.Controls.Add(Me.mbCRSCA)
        Me.tabCBack.Controls.Add(Me.tbCSummaryRankOf)
        Me.tabCBack.Controls.Add(Me.Label12)
        Me.tabCBack.Controls.Add(Me.coCIndPromRecom)
        Me.tabCBack.Controls.Add(Me.TextBox4)
        Me.tabCBack.Controls.Add(Me.tbCSummaryEP)
        Me.tabCBack.Controls.Add(Me.tbCSummaryMP)
        Me.tabCBack.Controls.Add(Me.tbCSummaryProm)
        Me.tabCBack.Controls.Add(Me.tbCSummaryProg)
        Me.tabCBack.Controls.Add(Me.tbCSummarySP)
        Me.tabCBack.Controls.Add(Me.Label20)
        Me.tabCBack.Controls.Add(Me.tbCRRSMI)
        Me.tabCBack.Controls.Add(Me.tbCRRSCommand)
        Me.tabCBack.Controls.Add(Me.Label19)
        Me.tabCBack.Controls.Add(Me.Label16)
        Me.tabCBack.Controls.Add(Me.Label15)
        Me.tabCBack.Controls.Add(Me.Label11)
        Me.tabCBack.Controls.Add(Me.LineShape69)
        Me.tabCBack.Controls.Add(Me.LineShape68)
        Me.tabCBack.Controls.Add(Me.cbCMil)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockNum7)
        Me.tabCBack.Controls.Add(Me.lblCommentError19)
        Me.tabCBack.Controls.Add(Me.tbCMilTraitDn)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockDn7)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockTitle7)
        Me.tabCBack.Controls.Add(Me.cbCMILDN3)
        Me.tabCBack.Controls.Add(Me.cbCMILDN2)
        Me.tabCBack.Controls.Add(Me.cbCMILDN1)
        Me.tabCBack.Controls.Add(Me.coCMILTraitGd)
        Me.tabCBack.Controls.Add(Me.cbCTeam)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockNum6)
        Me.tabCBack.Controls.Add(Me.lblCommentError16)
        Me.tabCBack.Controls.Add(Me.tbCTeamTraitDn)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockDn6)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockTitle6)
        Me.tabCBack.Controls.Add(Me.cbCTEAMDN3)
        Me.tabCBack.Controls.Add(Me.cbCTEAMDN2)
        Me.tabCBack.Controls.Add(Me.cbCTEAMDN1)
        Me.tabCBack.Controls.Add(Me.coCTEAMTraitGd)
        Me.tabCBack.Controls.Add(Me.TextBox12)
        Me.tabCBack.Controls.Add(Me.TextBox11)
        Me.tabCBack.Controls.Add(Me.LineShape44)
        Me.tabCBack.Controls.Add(Me.Label3)
        Me.tabCBack.Controls.Add(Me.cbCEO)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockNum5)
        Me.tabCBack.Controls.Add(Me.lblCommentError13)
        Me.tabCBack.Controls.Add(Me.tbCEOTraitDn)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockDn5)
        Me.tabCBack.Controls.Add(Me.tbCTraitBlockTitle5)
        Me.tabCBack.Controls.Add(Me.cbCEODN3)
        Me.tabCBack.Controls.Add(Me.cbCEODN2)
        Me.tabCBack.Controls.Add(Me.cbCEODN1)
        Me.tabCBack.Controls.Add(Me.coCEOTraitGd)
        Me.tabCBack.Controls.Add(Me.tbCRRSLastName)
        Me.tabCBack.Controls.Add(Me.Label24)
        Me.tabCBack.Controls.Add(Me.Label23)
        Me.tabCBack.Controls.Add(Me.Label22)
        Me.tabCBack.Controls.Add(Me.Label18)
        Me.tabCBack.Controls.Add(Me.tbCRRSUIC)
        Me.tabCBack.Controls.Add(Me.tbCRRSFI)
        Me.tabCBack.Controls.Add(Me.coCRSState)
        Me.tabCBack.Controls.Add(Me.mbCRSZipCd)
        Me.tabCBack.Controls.Add(Me.tbCRSCity)
        Me.tabCBack.Controls.Add(Me.tbCRSAddress2)
        Me.tabCBack.Controls.Add(Me.tbCRSAddress1)
        Me.tabCBack.Controls.Add(Me.Label17)
        Me.tabCBack.Controls.Add(Me.Label14)
        Me.tabCBack.Controls.Add(Me.mbCRSDSN)
        Me.tabCBack.Controls.Add(Me.mbCRSPhone)
        Me.tabCBack.Controls.Add(Me.TextBox2)
        Me.tabCBack.Controls.Add(Me.Label10)
        Me.tabCBack.Controls.Add(Me.Label269)
        Me.tabCBack.Controls.Add(Me.Label272)
        Me.tabCBack.Controls.Add(Me.Label256)
        Me.tabCBack.Controls.Add(Me.lblBlock40LineLimit)
        Me.tabCBack.Controls.Add(Me.tbCRSInfo)
        Me.tabCBack.Controls.Add(Me.Label155)
        Me.tabCBack.Controls.Add(Me.Label154)
        Me.tabCBack.Controls.Add(Me.Label153)
        Me.tabCBack.Controls.Add(Me.Label151)
        Me.tabCBack.Controls.Add(Me.Label149)
        Me.tabCBack.Controls.Add(Me.Label148)
        Me.tabCBack.Controls.Add(Me.Label144)
        Me.tabCBack.Controls.Add(Me.Label143)
        Me.tabCBack.Controls.Add(Me.Label142)
        Me.tabCBack.Controls.Add(Me.Label141)
        Me.tabCBack.Controls.Add(Me.Label140)
        Me.tabCBack.Controls.Add(Me.Label139)
        Me.tabCBack.Controls.Add(Me.Label138)
        Me.tabCBack.Controls.Add(Me.Label137)
        Me.tabCBack.Controls.Add(Me.Label136)
        Me.tabCBack.Controls.Add(Me.cbCStatementNo)
        Me.tabCBack.Controls.Add(Me.cbCStatementYes)
        Me.tabCBack.Controls.Add(Me.Label135)
        Me.tabCBack.Controls.Add(Me.Label134)
        Me.tabCBack.Controls.Add(Me.Label132)
        Me.tabCBack.Controls.Add(Me.Label128)
        Me.tabCBack.Controls.Add(Me.Label129)
        Me.tabCBack.Controls.Add(Me.Label127)
        Me.tabCBack.Controls.Add(Me.Label126)
        Me.tabCBack.Controls.Add(Me.Label125)
        Me.tabCBack.Controls.Add(Me.Label124)
        Me.tabCBack.Controls.Add(Me.Label121)
        Me.tabCBack.Controls.Add(Me.tbCRecommendB)
        Me.tabCBack.Controls.Add(Me.tbCRecommendA)
        Me.tabCBack.Controls.Add(Me.Label111)
        Me.tabCBack.Controls.Add(Me.tbCRate)
        Me.tabCBack.Controls.Add(Me.tbCDesig2)
        Me.tabCBack.Controls.Add(Me.tbCFullName)
        Me.tabCBack.Controls.Add(Me.tbCSocSecNm)
        Me.tabCBack.Controls.Add(Me.Label383)
        Me.tabCBack.Controls.Add(Me.Label405)
        Me.tabCBack.Controls.Add(Me.Label406)
        Me.tabCBack.Controls.Add(Me.Label407)
        Me.tabCBack.Controls.Add(Me.Label409)
        Me.tabCBack.Controls.Add(Me.LineShape39)
        Me.tabCBack.Controls.Add(Me.LineShape79)
        Me.tabCBack.Controls.Add(Me.LineShape75)
        Me.tabCBack.Controls.Add(Me.LineShape74)
        Me.tabCBack.Controls.Add(Me.LineShape73)
        Me.tabCBack.Controls.Add(Me.LineShape67)
        Me.tabCBack.Controls.Add(Me.LineShape66)
        Me.tabCBack.Controls.Add(Me.LineShape65)
        Me.tabCBack.Controls.Add(Me.LineShape62)
        Me.tabCBack.Controls.Add(Me.LineShape60)
        Me.tabCBack.Controls.Add(Me.LineShape59)
        Me.tabCBack.Controls.Add(Me.LineShape58)
        Me.tabCBack.Controls.Add(Me.LineShape57)
        Me.tabCBack.Controls.Add(Me.LineShape56)
        Me.tabCBack.Controls.Add(Me.LineShape51)
        Me.tabCBack.Controls.Add(Me.LineShape49)
        Me.tabCBack.Controls.Add(Me.LineShape48)
        Me.tabCBack.Controls.Add(Me.LineShape47)
        Me.tabCBack.Controls.Add(Me.LineShape46)
        Me.tabCBack.Controls.Add(Me.LineShape45)
        Me.tabCBack.Controls.Add(Me.LineShape43)
        Me.tabCBack.Location = New System.Drawing.Point(4, 22)
        Me.tabCBack.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tabCBack.Name = "tabCBack"
        Me.tabCBack.Size = New System.Drawing.Size(999, 489)
        Me.tabCBack.TabIndex = 1
        Me.tabCBack.Text = "Back Page"
        '
        'tbCComments
        '
        Me.tbCComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCComments.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCComments.Location = New System.Drawing.Point(8, 835)
        Me.tbCComments.MaxLength = 700
        Me.tbCComments.Multiline = True
        Me.tbCComments.Name = "tbCComments"
        Me.tbCComments.Size = New System.Drawing.Size(883, 133)
        Me.tbCComments.TabIndex = 66
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label25.Location = New System.Drawing.Point(253, 1175)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(2, 62)
        Me.Label25.TabIndex = 109
        '
        'lblCommentError21
        '
        Me.lblCommentError21.AutoSize = True
        Me.lblCommentError21.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError21.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError21.Location = New System.Drawing.Point(524, 699)
        Me.lblCommentError21.Name = "lblCommentError21"
        Me.lblCommentError21.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError21.TabIndex = 61
        Me.lblCommentError21.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError21.Visible = False
        '
        'lblCommentError20
        '
        Me.lblCommentError20.AutoSize = True
        Me.lblCommentError20.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError20.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError20.Location = New System.Drawing.Point(524, 635)
        Me.lblCommentError20.Name = "lblCommentError20"
        Me.lblCommentError20.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError20.TabIndex = 59
        Me.lblCommentError20.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError20.Visible = False
        '
        'lblCommentError18
        '
        Me.lblCommentError18.AutoSize = True
        Me.lblCommentError18.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError18.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError18.Location = New System.Drawing.Point(524, 485)
        Me.lblCommentError18.Name = "lblCommentError18"
        Me.lblCommentError18.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError18.TabIndex = 47
        Me.lblCommentError18.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError18.Visible = False
        '
        'lblCommentError17
        '
        Me.lblCommentError17.AutoSize = True
        Me.lblCommentError17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError17.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError17.Location = New System.Drawing.Point(523, 417)
        Me.lblCommentError17.Name = "lblCommentError17"
        Me.lblCommentError17.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError17.TabIndex = 45
        Me.lblCommentError17.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError17.Visible = False
        '
        'lblCommentError15
        '
        Me.lblCommentError15.AutoSize = True
        Me.lblCommentError15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError15.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError15.Location = New System.Drawing.Point(524, 267)
        Me.lblCommentError15.Name = "lblCommentError15"
        Me.lblCommentError15.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError15.TabIndex = 32
        Me.lblCommentError15.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError15.Visible = False
        '
        'lblCommentError14
        '
        Me.lblCommentError14.AutoSize = True
        Me.lblCommentError14.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError14.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError14.Location = New System.Drawing.Point(524, 199)
        Me.lblCommentError14.Name = "lblCommentError14"
        Me.lblCommentError14.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError14.TabIndex = 30
        Me.lblCommentError14.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError14.Visible = False
        '
        'lblBlock51DSN
        '
        Me.lblBlock51DSN.AutoSize = True
        Me.lblBlock51DSN.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock51DSN.ForeColor = System.Drawing.Color.Red
        Me.lblBlock51DSN.Location = New System.Drawing.Point(820, 1362)
        Me.lblBlock51DSN.Name = "lblBlock51DSN"
        Me.lblBlock51DSN.Size = New System.Drawing.Size(63, 14)
        Me.lblBlock51DSN.TabIndex = 143
        Me.lblBlock51DSN.Text = "Invalid DSN"
        Me.lblBlock51DSN.Visible = False
        '
        'lblBlock51Phone
        '
        Me.lblBlock51Phone.AutoSize = True
        Me.lblBlock51Phone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock51Phone.ForeColor = System.Drawing.Color.Red
        Me.lblBlock51Phone.Location = New System.Drawing.Point(820, 1341)
        Me.lblBlock51Phone.Name = "lblBlock51Phone"
        Me.lblBlock51Phone.Size = New System.Drawing.Size(111, 14)
        Me.lblBlock51Phone.TabIndex = 140
        Me.lblBlock51Phone.Text = "Invalid Phone Number"
        Me.lblBlock51Phone.Visible = False
        '
        'mbCSummaryRank
        '
        Me.mbCSummaryRank.AllowPromptAsInput = False
        Me.mbCSummaryRank.BackColor = System.Drawing.SystemColors.Window
        Me.mbCSummaryRank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbCSummaryRank.CausesValidation = False
        Me.mbCSummaryRank.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbCSummaryRank.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.mbCSummaryRank.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mbCSummaryRank.HidePromptOnLeave = True
        Me.mbCSummaryRank.Location = New System.Drawing.Point(139, 1074)
        Me.mbCSummaryRank.Mask = "999"
        Me.mbCSummaryRank.Name = "mbCSummaryRank"
        Me.mbCSummaryRank.Size = New System.Drawing.Size(64, 26)
        Me.mbCSummaryRank.TabIndex = 79
        Me.mbCSummaryRank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mbCSummaryRank.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbCRSAddress
        '
        Me.tbCRSAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCRSAddress.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbCRSAddress.Location = New System.Drawing.Point(752, 835)
        Me.tbCRSAddress.Multiline = True
        Me.tbCRSAddress.Name = "tbCRSAddress"
        Me.tbCRSAddress.Size = New System.Drawing.Size(194, 133)
        Me.tbCRSAddress.TabIndex = 67
        Me.tbCRSAddress.TabStop = False
        Me.tbCRSAddress.Visible = False
        '
        'coCRRSGrade
        '
        Me.coCRRSGrade.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.coCRRSGrade.Location = New System.Drawing.Point(231, 1314)
        Me.coCRRSGrade.MaxLength = 5
        Me.coCRRSGrade.Name = "coCRRSGrade"
        Me.coCRRSGrade.Size = New System.Drawing.Size(80, 25)
        Me.coCRRSGrade.TabIndex = 126
        '
        'mbCIndTraitAvg
        '
        Me.mbCIndTraitAvg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbCIndTraitAvg.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.mbCIndTraitAvg.Location = New System.Drawing.Point(352, 1055)
        Me.mbCIndTraitAvg.Mask = "0.00"
        Me.mbCIndTraitAvg.Name = "mbCIndTraitAvg"
        Me.mbCIndTraitAvg.Size = New System.Drawing.Size(55, 26)
        Me.mbCIndTraitAvg.TabIndex = 83
        Me.mbCIndTraitAvg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCSumGrpAvg
        '
        Me.tbCSumGrpAvg.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSumGrpAvg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSumGrpAvg.Enabled = False
        Me.tbCSumGrpAvg.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbCSumGrpAvg.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCSumGrpAvg.Location = New System.Drawing.Point(568, 1072)
        Me.tbCSumGrpAvg.Mask = "0.00"
        Me.tbCSumGrpAvg.Name = "tbCSumGrpAvg"
        Me.tbCSumGrpAvg.ReadOnly = True
        Me.tbCSumGrpAvg.Size = New System.Drawing.Size(65, 26)
        Me.tbCSumGrpAvg.TabIndex = 89
        Me.tbCSumGrpAvg.TabStop = False
        Me.tbCSumGrpAvg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mbCRSCA
        '
        Me.mbCRSCA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbCRSCA.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.mbCRSCA.Location = New System.Drawing.Point(568, 1032)
        Me.mbCRSCA.Mask = "0.00"
        Me.mbCRSCA.Name = "mbCRSCA"
        Me.mbCRSCA.Size = New System.Drawing.Size(65, 26)
        Me.mbCRSCA.TabIndex = 88
        Me.mbCRSCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCSummaryRankOf
        '
        Me.tbCSummaryRankOf.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryRankOf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSummaryRankOf.CausesValidation = False
        Me.tbCSummaryRankOf.Enabled = False
        Me.tbCSummaryRankOf.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbCSummaryRankOf.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryRankOf.Location = New System.Drawing.Point(240, 1072)
        Me.tbCSummaryRankOf.MaxLength = 3
        Me.tbCSummaryRankOf.Name = "tbCSummaryRankOf"
        Me.tbCSummaryRankOf.ReadOnly = True
        Me.tbCSummaryRankOf.Size = New System.Drawing.Size(64, 26)
        Me.tbCSummaryRankOf.TabIndex = 81
        Me.tbCSummaryRankOf.TabStop = False
        Me.tbCSummaryRankOf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbCSummaryRankOf.WordWrap = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(209, 1081)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "of"
        '
        'coCIndPromRecom
        '
        Me.coCIndPromRecom.FormattingEnabled = True
        Me.coCIndPromRecom.Location = New System.Drawing.Point(155, 1035)
        Me.coCIndPromRecom.Name = "coCIndPromRecom"
        Me.coCIndPromRecom.Size = New System.Drawing.Size(160, 21)
        Me.coCIndPromRecom.TabIndex = 76
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Enabled = False
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(488, 1178)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(330, 56)
        Me.TextBox4.TabIndex = 113
        Me.TextBox4.TabStop = False
        '
        'tbCSummaryEP
        '
        Me.tbCSummaryEP.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryEP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSummaryEP.Enabled = False
        Me.tbCSummaryEP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCSummaryEP.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryEP.Location = New System.Drawing.Point(564, 1133)
        Me.tbCSummaryEP.MaxLength = 3
        Me.tbCSummaryEP.Name = "tbCSummaryEP"
        Me.tbCSummaryEP.ReadOnly = True
        Me.tbCSummaryEP.Size = New System.Drawing.Size(40, 26)
        Me.tbCSummaryEP.TabIndex = 105
        Me.tbCSummaryEP.TabStop = False
        Me.tbCSummaryEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCSummaryMP
        '
        Me.tbCSummaryMP.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSummaryMP.Enabled = False
        Me.tbCSummaryMP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCSummaryMP.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryMP.Location = New System.Drawing.Point(472, 1133)
        Me.tbCSummaryMP.MaxLength = 3
        Me.tbCSummaryMP.Multiline = True
        Me.tbCSummaryMP.Name = "tbCSummaryMP"
        Me.tbCSummaryMP.ReadOnly = True
        Me.tbCSummaryMP.Size = New System.Drawing.Size(40, 26)
        Me.tbCSummaryMP.TabIndex = 103
        Me.tbCSummaryMP.TabStop = False
        Me.tbCSummaryMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCSummaryProm
        '
        Me.tbCSummaryProm.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryProm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSummaryProm.Enabled = False
        Me.tbCSummaryProm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCSummaryProm.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryProm.Location = New System.Drawing.Point(387, 1133)
        Me.tbCSummaryProm.MaxLength = 3
        Me.tbCSummaryProm.Name = "tbCSummaryProm"
        Me.tbCSummaryProm.ReadOnly = True
        Me.tbCSummaryProm.Size = New System.Drawing.Size(40, 26)
        Me.tbCSummaryProm.TabIndex = 101
        Me.tbCSummaryProm.TabStop = False
        Me.tbCSummaryProm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCSummaryProg
        '
        Me.tbCSummaryProg.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryProg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSummaryProg.Enabled = False
        Me.tbCSummaryProg.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCSummaryProg.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCSummaryProg.Location = New System.Drawing.Point(305, 1133)
        Me.tbCSummaryProg.MaxLength = 3
        Me.tbCSummaryProg.Name = "tbCSummaryProg"
        Me.tbCSummaryProg.ReadOnly = True
        Me.tbCSummaryProg.Size = New System.Drawing.Size(40, 26)
        Me.tbCSummaryProg.TabIndex = 99
        Me.tbCSummaryProg.TabStop = False
        Me.tbCSummaryProg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCSummarySP
        '
        Me.tbCSummarySP.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSummarySP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCSummarySP.Enabled = False
        Me.tbCSummarySP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCSummarySP.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCSummarySP.Location = New System.Drawing.Point(206, 1133)
        Me.tbCSummarySP.MaxLength = 3
        Me.tbCSummarySP.Name = "tbCSummarySP"
        Me.tbCSummarySP.ReadOnly = True
        Me.tbCSummarySP.Size = New System.Drawing.Size(40, 26)
        Me.tbCSummarySP.TabIndex = 97
        Me.tbCSummarySP.TabStop = False
        Me.tbCSummarySP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label20.Location = New System.Drawing.Point(1, 1175)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(960, 2)
        Me.Label20.TabIndex = 108
        '
        'tbCRRSMI
        '
        Me.tbCRRSMI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRRSMI.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbCRRSMI.Location = New System.Drawing.Point(189, 1314)
        Me.tbCRRSMI.MaxLength = 3
        Me.tbCRRSMI.Name = "tbCRRSMI"
        Me.tbCRRSMI.Size = New System.Drawing.Size(27, 24)
        Me.tbCRRSMI.TabIndex = 125
        '
        'tbCRRSCommand
        '
        Me.tbCRRSCommand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRRSCommand.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbCRRSCommand.Location = New System.Drawing.Point(325, 1315)
        Me.tbCRRSCommand.MaxLength = 30
        Me.tbCRRSCommand.Name = "tbCRRSCommand"
        Me.tbCRRSCommand.Size = New System.Drawing.Size(236, 24)
        Me.tbCRRSCommand.TabIndex = 128
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label19.Location = New System.Drawing.Point(1, 1346)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(652, 2)
        Me.Label19.TabIndex = 144
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 1355)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 14)
        Me.Label16.TabIndex = 145
        Me.Label16.Text = "Signature"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label15.Location = New System.Drawing.Point(437, 1064)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(522, 2)
        Me.Label15.TabIndex = 86
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label11.Location = New System.Drawing.Point(0, 779)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(960, 2)
        Me.Label11.TabIndex = 62
        '
        'LineShape69
        '
        Me.LineShape69.BackColor = System.Drawing.Color.Black
        Me.LineShape69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape69.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape69.Location = New System.Drawing.Point(377, 81)
        Me.LineShape69.Name = "LineShape69"
        Me.LineShape69.Size = New System.Drawing.Size(2, 698)
        Me.LineShape69.TabIndex = 18
        '
        'LineShape68
        '
        Me.LineShape68.BackColor = System.Drawing.Color.Black
        Me.LineShape68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape68.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape68.Location = New System.Drawing.Point(207, 81)
        Me.LineShape68.Name = "LineShape68"
        Me.LineShape68.Size = New System.Drawing.Size(2, 698)
        Me.LineShape68.TabIndex = 16
        '
        'cbCMil
        '
        Me.cbCMil.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbCMil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCMil.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMil.Location = New System.Drawing.Point(333, 752)
        Me.cbCMil.MaxLength = 3
        Me.cbCMil.Name = "cbCMil"
        Me.cbCMil.ReadOnly = True
        Me.cbCMil.Size = New System.Drawing.Size(46, 26)
        Me.cbCMil.TabIndex = 55
        Me.cbCMil.TabStop = False
        Me.cbCMil.WordWrap = False
        '
        'tbCTraitBlockNum7
        '
        Me.tbCTraitBlockNum7.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockNum7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockNum7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockNum7.Location = New System.Drawing.Point(45, 564)
        Me.tbCTraitBlockNum7.MaxLength = 3
        Me.tbCTraitBlockNum7.Name = "tbCTraitBlockNum7"
        Me.tbCTraitBlockNum7.ReadOnly = True
        Me.tbCTraitBlockNum7.Size = New System.Drawing.Size(36, 15)
        Me.tbCTraitBlockNum7.TabIndex = 50
        Me.tbCTraitBlockNum7.TabStop = False
        Me.tbCTraitBlockNum7.WordWrap = False
        '
        'lblCommentError19
        '
        Me.lblCommentError19.AutoSize = True
        Me.lblCommentError19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError19.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError19.Location = New System.Drawing.Point(524, 568)
        Me.lblCommentError19.Name = "lblCommentError19"
        Me.lblCommentError19.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError19.TabIndex = 57
        Me.lblCommentError19.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" &
    "ated."
        Me.lblCommentError19.Visible = False
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
    End Sub

End Class
