Partial Class NF_FitRep
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbFMIL4 = New System.Windows.Forms.CheckBox()
        Me.cbFMIL3 = New System.Windows.Forms.CheckBox()
        Me.cbFMIL1 = New System.Windows.Forms.CheckBox()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.cbFMILNOB = New System.Windows.Forms.CheckBox()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.cbFEO2 = New System.Windows.Forms.CheckBox()
        Me.cbFProf2 = New System.Windows.Forms.CheckBox()
        Me.cbFEO5 = New System.Windows.Forms.CheckBox()
        Me.cbFEO4 = New System.Windows.Forms.CheckBox()
        Me.cbFEO3 = New System.Windows.Forms.CheckBox()
        Me.cbFEO1 = New System.Windows.Forms.CheckBox()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.cbFEONOB = New System.Windows.Forms.CheckBox()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.cbFProf5 = New System.Windows.Forms.CheckBox()
        Me.cbFProf4 = New System.Windows.Forms.CheckBox()
        Me.cbFProf3 = New System.Windows.Forms.CheckBox()
        Me.cbFProf1 = New System.Windows.Forms.CheckBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.cbFProfNOB = New System.Windows.Forms.CheckBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.tbFCounseler = New System.Windows.Forms.TextBox()
        Me.tbFPrimaryDuty = New System.Windows.Forms.TextBox()
        Me.tbFDuties = New System.Windows.Forms.TextBox()
        Me.tbFRSUIC = New System.Windows.Forms.TextBox()
        Me.tbFRSTitle = New System.Windows.Forms.TextBox()
        Me.tbFRSDesig = New System.Windows.Forms.TextBox()
        Me.tbFRSGrade = New System.Windows.Forms.TextBox()
        Me.tbFReportingSenior = New System.Windows.Forms.TextBox()
        Me.tbFPhysicalReadiness = New System.Windows.Forms.TextBox()
        Me.tbFShipStation = New System.Windows.Forms.TextBox()
        Me.tbFRate1 = New System.Windows.Forms.TextBox()
        Me.tbFDesig1 = New System.Windows.Forms.TextBox()
        Me.tbFUIC = New System.Windows.Forms.TextBox()
        Me.tbFName1 = New System.Windows.Forms.TextBox()
        Me.tbFAchievements = New System.Windows.Forms.TextBox()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.tbFRSSocSecNm = New System.Windows.Forms.MaskedTextBox()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.coFBilletSubcat = New System.Windows.Forms.ComboBox()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.cbFConcurrent = New System.Windows.Forms.CheckBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.cbFRegular = New System.Windows.Forms.CheckBox()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.cbFNOB = New System.Windows.Forms.CheckBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.dteFToDate = New System.Windows.Forms.DateTimePicker()
        Me.dteFFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.cbFSpecial = New System.Windows.Forms.CheckBox()
        Me.cbFFrocking = New System.Windows.Forms.CheckBox()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.cbFDetInd = New System.Windows.Forms.CheckBox()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.lblFPeriodic = New System.Windows.Forms.Label()
        Me.cbFPeriodic = New System.Windows.Forms.CheckBox()
        Me.lblFRptType = New System.Windows.Forms.Label()
        Me.dteFDateReported = New System.Windows.Forms.DateTimePicker()
        Me.lblFDateReported = New System.Windows.Forms.Label()
        Me.coFPromotionStatus = New System.Windows.Forms.ComboBox()
        Me.lblFPromotionStatus = New System.Windows.Forms.Label()
        Me.lblFShipStation = New System.Windows.Forms.Label()
        Me.lblFUIC = New System.Windows.Forms.Label()
        Me.cbFATADSW = New System.Windows.Forms.CheckBox()
        Me.cbFInactive = New System.Windows.Forms.CheckBox()
        Me.cbFTAR = New System.Windows.Forms.CheckBox()
        Me.cbFActive = New System.Windows.Forms.CheckBox()
        Me.lblFType1 = New System.Windows.Forms.Label()
        Me.tbFSSN1 = New System.Windows.Forms.MaskedTextBox()
        Me.lblFSSN1 = New System.Windows.Forms.Label()
        Me.lblFDesig1 = New System.Windows.Forms.Label()
        Me.lblFRate1 = New System.Windows.Forms.Label()
        Me.lblFName1 = New System.Windows.Forms.Label()
        Me.lblFRpt1 = New System.Windows.Forms.Label()
        Me.tabFitRep = New System.Windows.Forms.TabControl()
        Me.tabFFront = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbFTAC5 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cbFTAC2 = New System.Windows.Forms.CheckBox()
        Me.cbFTAC4 = New System.Windows.Forms.CheckBox()
        Me.cbFTAC3 = New System.Windows.Forms.CheckBox()
        Me.cbFTAC1 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cbFTACNOB = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cbFLead5 = New System.Windows.Forms.CheckBox()
        Me.cbFLead2 = New System.Windows.Forms.CheckBox()
        Me.cbFLead4 = New System.Windows.Forms.CheckBox()
        Me.cbFLead3 = New System.Windows.Forms.CheckBox()
        Me.cbFLead1 = New System.Windows.Forms.CheckBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cbFLeadNOB = New System.Windows.Forms.CheckBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.tbFRecommendB = New System.Windows.Forms.TextBox()
        Me.tbFRecommendA = New System.Windows.Forms.TextBox()
        Me.tbFIndTraitAvg = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.coFCommentsPitch = New System.Windows.Forms.ComboBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.cbFStatementNo = New System.Windows.Forms.CheckBox()
        Me.cbFStatementYes = New System.Windows.Forms.CheckBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.tbFComments = New System.Windows.Forms.TextBox()
        Me.cbFPromRecEP = New System.Windows.Forms.CheckBox()
        Me.cbFPromRecMP = New System.Windows.Forms.CheckBox()
        Me.cbFPromRecProm = New System.Windows.Forms.CheckBox()
        Me.cbFPromRecProg = New System.Windows.Forms.CheckBox()
        Me.cbFPromRecSP = New System.Windows.Forms.CheckBox()
        Me.cbFPromRecNOB = New System.Windows.Forms.CheckBox()
        Me.tbFSumGrpAvg = New System.Windows.Forms.TextBox()
        Me.tbFRSAddress = New System.Windows.Forms.TextBox()
        Me.tbFSummaryEP = New System.Windows.Forms.TextBox()
        Me.tbFSummaryMP = New System.Windows.Forms.TextBox()
        Me.tbFSummaryProm = New System.Windows.Forms.TextBox()
        Me.tbFSummaryProg = New System.Windows.Forms.TextBox()
        Me.tbFSummarySP = New System.Windows.Forms.TextBox()
        Me.tbFRSInfo = New System.Windows.Forms.TextBox()
        Me.coFDateCounseled = New System.Windows.Forms.ComboBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.cbFOpsCdr = New System.Windows.Forms.CheckBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.lblBlock28 = New System.Windows.Forms.Label()
        Me.lblBlock29 = New System.Windows.Forms.Label()
        Me.lblBlock41 = New System.Windows.Forms.Label()
        Me.LineShape79 = New System.Windows.Forms.Label()
        Me.LineShape76 = New System.Windows.Forms.Label()
        Me.LineShape75 = New System.Windows.Forms.Label()
        Me.LineShape74 = New System.Windows.Forms.Label()
        Me.LineShape73 = New System.Windows.Forms.Label()
        Me.LineShape72 = New System.Windows.Forms.Label()
        Me.LineShape71 = New System.Windows.Forms.Label()
        Me.LineShape70 = New System.Windows.Forms.Label()
        Me.LineShape69 = New System.Windows.Forms.Label()
        Me.LineShape68 = New System.Windows.Forms.Label()
        Me.LineShape67 = New System.Windows.Forms.Label()
        Me.LineShape66 = New System.Windows.Forms.Label()
        Me.LineShape65 = New System.Windows.Forms.Label()
        Me.LineShape64 = New System.Windows.Forms.Label()
        Me.LineShape63 = New System.Windows.Forms.Label()
        Me.LineShape62 = New System.Windows.Forms.Label()
        Me.LineShape61 = New System.Windows.Forms.Label()
        Me.LineShape60 = New System.Windows.Forms.Label()
        Me.LineShape59 = New System.Windows.Forms.Label()
        Me.LineShape58 = New System.Windows.Forms.Label()
        Me.LineShape57 = New System.Windows.Forms.Label()
        Me.LineShape56 = New System.Windows.Forms.Label()
        Me.LineShape53 = New System.Windows.Forms.Label()
        Me.LineShape51 = New System.Windows.Forms.Label()
        Me.LineShape50 = New System.Windows.Forms.Label()
        Me.LineShape49 = New System.Windows.Forms.Label()
        Me.LineShape48 = New System.Windows.Forms.Label()
        Me.LineShape47 = New System.Windows.Forms.Label()
        Me.LineShape46 = New System.Windows.Forms.Label()
        Me.LineShape45 = New System.Windows.Forms.Label()
        Me.LineShape44 = New System.Windows.Forms.Label()
        Me.LineShape43 = New System.Windows.Forms.Label()
        Me.LineShape42 = New System.Windows.Forms.Label()
        Me.LineShape41 = New System.Windows.Forms.Label()
        Me.LineShape40 = New System.Windows.Forms.Label()
        Me.LineShape39 = New System.Windows.Forms.Label()
        Me.LineShape38 = New System.Windows.Forms.Label()
        Me.LineShape37 = New System.Windows.Forms.Label()
        Me.LineShape36 = New System.Windows.Forms.Label()
        Me.LineShape35 = New System.Windows.Forms.Label()
        Me.LineShape34 = New System.Windows.Forms.Label()
        Me.LineShape33 = New System.Windows.Forms.Label()
        Me.LineShape32 = New System.Windows.Forms.Label()
        Me.LineShape31 = New System.Windows.Forms.Label()
        Me.LineShape30 = New System.Windows.Forms.Label()
        Me.LineShape29 = New System.Windows.Forms.Label()
        Me.LineShape28 = New System.Windows.Forms.Label()
        Me.LineShape27 = New System.Windows.Forms.Label()
        Me.LineShape26 = New System.Windows.Forms.Label()
        Me.LineShape25 = New System.Windows.Forms.Label()
        Me.LineShape24 = New System.Windows.Forms.Label()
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.coFRSState = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewFitRepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFitRepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.tabFBack = New System.Windows.Forms.TabPage()
        Me.tbFRate2 = New System.Windows.Forms.TextBox()
        Me.tbFDesig2 = New System.Windows.Forms.TextBox()
        Me.tbFName2 = New System.Windows.Forms.TextBox()
        Me.tbFSSN2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.cbFMIS2 = New System.Windows.Forms.CheckBox()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.cbFMIS5 = New System.Windows.Forms.CheckBox()
        Me.cbFMIS4 = New System.Windows.Forms.CheckBox()
        Me.cbFMIS3 = New System.Windows.Forms.CheckBox()
        Me.cbFMIS1 = New System.Windows.Forms.CheckBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.cbFMISNOB = New System.Windows.Forms.CheckBox()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.cbFTeam2 = New System.Windows.Forms.CheckBox()
        Me.cbFTeam5 = New System.Windows.Forms.CheckBox()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.cbFTeam4 = New System.Windows.Forms.CheckBox()
        Me.cbFTeam3 = New System.Windows.Forms.CheckBox()
        Me.cbFTeam1 = New System.Windows.Forms.CheckBox()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.cbFTeamNOB = New System.Windows.Forms.CheckBox()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.cbFMIL2 = New System.Windows.Forms.CheckBox()
        Me.cbFMIL5 = New System.Windows.Forms.CheckBox()
        Me.mbFRSZipCd = New System.Windows.Forms.MaskedTextBox()
        Me.tbFRSCity = New System.Windows.Forms.TextBox()
        Me.tbFRSAddress2 = New System.Windows.Forms.TextBox()
        Me.tbFRSAddress1 = New System.Windows.Forms.TextBox()
        Me.lblBlock51DSN = New System.Windows.Forms.Label()
        Me.mbFRSDSN = New System.Windows.Forms.MaskedTextBox()
        Me.lblBlock51Phone = New System.Windows.Forms.Label()
        Me.mbFRSPhone = New System.Windows.Forms.MaskedTextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.tabFitRep.SuspendLayout()
        Me.tabFFront.SuspendLayout()
        Me.tabFBack.SuspendLayout()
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
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFitRepToolStripMenuItem, Me.SaveFitRepToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintFrontPageToolStripMenuItem, Me.PrintBackPageToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewFitRepToolStripMenuItem
        '
        Me.NewFitRepToolStripMenuItem.Name = "NewFitRepToolStripMenuItem"
        Me.NewFitRepToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.NewFitRepToolStripMenuItem.Text = "New FitRep"
        '
        'SaveFitRepToolStripMenuItem
        '
        Me.SaveFitRepToolStripMenuItem.Name = "SaveFitRepToolStripMenuItem"
        Me.SaveFitRepToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SaveFitRepToolStripMenuItem.Text = "Save FitRep"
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
        'tabFitRep
        '
        Me.tabFitRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.tabFitRep.Controls.Add(Me.tabFFront)
        Me.tabFitRep.Controls.Add(Me.tabFBack)
        Me.tabFitRep.Location = New System.Drawing.Point(3, 27)
        Me.tabFitRep.Multiline = True
        Me.tabFitRep.Name = "tabFitRep"
        Me.tabFitRep.SelectedIndex = 0
        Me.tabFitRep.Size = New System.Drawing.Size(1007, 515)
        Me.tabFitRep.TabIndex = 1
        '
        'tabFFront
        '
        Me.tabFFront.AutoScroll = True
        Me.tabFFront.BackColor = System.Drawing.Color.White
        Me.tabFFront.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tabFFront.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabFFront.Controls.Add(Me.tbFName1)
        Me.tabFFront.Controls.Add(Me.tbFCounseler)
        Me.tabFFront.Controls.Add(Me.tbFRSGrade)
        Me.tabFFront.Controls.Add(Me.LineShape25)
        Me.tabFFront.Controls.Add(Me.Label378)
        Me.tabFFront.Controls.Add(Me.Label12)
        Me.tabFFront.Controls.Add(Me.Label7)
        Me.tabFFront.Controls.Add(Me.Label9)
        Me.tabFFront.Controls.Add(Me.Label4)
        Me.tabFFront.Controls.Add(Me.lblBlock29)
        Me.tabFFront.Controls.Add(Me.lblBlock28)
        Me.tabFFront.Controls.Add(Me.Label156)
        Me.tabFFront.Controls.Add(Me.cbFOpsCdr)
        Me.tabFFront.Controls.Add(Me.coFDateCounseled)
        Me.tabFFront.Controls.Add(Me.Label1)
        Me.tabFFront.Controls.Add(Me.Label361)
        Me.tabFFront.Controls.Add(Me.tbFPrimaryDuty)
        Me.tabFFront.Controls.Add(Me.tbFDuties)
        Me.tabFFront.Controls.Add(Me.tbFRSUIC)
        Me.tabFFront.Controls.Add(Me.tbFRSTitle)
        Me.tabFFront.Controls.Add(Me.tbFRSDesig)
        Me.tabFFront.Controls.Add(Me.tbFReportingSenior)
        Me.tabFFront.Controls.Add(Me.tbFShipStation)
        Me.tabFFront.Controls.Add(Me.tbFRate1)
        Me.tabFFront.Controls.Add(Me.tbFDesig1)
        Me.tabFFront.Controls.Add(Me.tbFPhysicalReadiness)
        Me.tabFFront.Controls.Add(Me.tbFUIC)
        Me.tabFFront.Controls.Add(Me.tbFAchievements)
        Me.tabFFront.Controls.Add(Me.Label362)
        Me.tabFFront.Controls.Add(Me.Label363)
        Me.tabFFront.Controls.Add(Me.Label365)
        Me.tabFFront.Controls.Add(Me.Label366)
        Me.tabFFront.Controls.Add(Me.Label367)
        Me.tabFFront.Controls.Add(Me.tbFRSSocSecNm)
        Me.tabFFront.Controls.Add(Me.Label368)
        Me.tabFFront.Controls.Add(Me.Label369)
        Me.tabFFront.Controls.Add(Me.Label370)
        Me.tabFFront.Controls.Add(Me.Label371)
        Me.tabFFront.Controls.Add(Me.Label372)
        Me.tabFFront.Controls.Add(Me.Label373)
        Me.tabFFront.Controls.Add(Me.coFBilletSubcat)
        Me.tabFFront.Controls.Add(Me.Label374)
        Me.tabFFront.Controls.Add(Me.Label375)
        Me.tabFFront.Controls.Add(Me.Label376)
        Me.tabFFront.Controls.Add(Me.cbFConcurrent)
        Me.tabFFront.Controls.Add(Me.Label377)
        Me.tabFFront.Controls.Add(Me.cbFRegular)
        Me.tabFFront.Controls.Add(Me.cbFNOB)
        Me.tabFFront.Controls.Add(Me.Label380)
        Me.tabFFront.Controls.Add(Me.dteFToDate)
        Me.tabFFront.Controls.Add(Me.dteFFromDate)
        Me.tabFFront.Controls.Add(Me.Label381)
        Me.tabFFront.Controls.Add(Me.Label382)
        Me.tabFFront.Controls.Add(Me.Label384)
        Me.tabFFront.Controls.Add(Me.cbFSpecial)
        Me.tabFFront.Controls.Add(Me.cbFFrocking)
        Me.tabFFront.Controls.Add(Me.Label385)
        Me.tabFFront.Controls.Add(Me.cbFDetInd)
        Me.tabFFront.Controls.Add(Me.Label388)
        Me.tabFFront.Controls.Add(Me.lblFPeriodic)
        Me.tabFFront.Controls.Add(Me.cbFPeriodic)
        Me.tabFFront.Controls.Add(Me.lblFRptType)
        Me.tabFFront.Controls.Add(Me.dteFDateReported)
        Me.tabFFront.Controls.Add(Me.lblFDateReported)
        Me.tabFFront.Controls.Add(Me.coFPromotionStatus)
        Me.tabFFront.Controls.Add(Me.lblFPromotionStatus)
        Me.tabFFront.Controls.Add(Me.lblFShipStation)
        Me.tabFFront.Controls.Add(Me.lblFUIC)
        Me.tabFFront.Controls.Add(Me.cbFATADSW)
        Me.tabFFront.Controls.Add(Me.cbFInactive)
        Me.tabFFront.Controls.Add(Me.cbFTAR)
        Me.tabFFront.Controls.Add(Me.cbFActive)
        Me.tabFFront.Controls.Add(Me.lblFType1)
        Me.tabFFront.Controls.Add(Me.tbFSSN1)
        Me.tabFFront.Controls.Add(Me.lblFSSN1)
        Me.tabFFront.Controls.Add(Me.lblFDesig1)
        Me.tabFFront.Controls.Add(Me.lblFRate1)
        Me.tabFFront.Controls.Add(Me.lblFName1)
        Me.tabFFront.Controls.Add(Me.lblFRpt1)
        Me.tabFFront.Controls.Add(Me.LineShape42)
        Me.tabFFront.Controls.Add(Me.LineShape41)
        Me.tabFFront.Controls.Add(Me.LineShape28)
        Me.tabFFront.Controls.Add(Me.LineShape27)
        Me.tabFFront.Controls.Add(Me.LineShape26)
        Me.tabFFront.Controls.Add(Me.LineShape23)
        Me.tabFFront.Controls.Add(Me.LineShape22)
        Me.tabFFront.Controls.Add(Me.LineShape21)
        Me.tabFFront.Controls.Add(Me.LineShape20)
        Me.tabFFront.Controls.Add(Me.LineShape19)
        Me.tabFFront.Controls.Add(Me.LineShape18)
        Me.tabFFront.Controls.Add(Me.LineShape17)
        Me.tabFFront.Controls.Add(Me.LineShape16)
        Me.tabFFront.Controls.Add(Me.LineShape15)
        Me.tabFFront.Controls.Add(Me.LineShape14)
        Me.tabFFront.Controls.Add(Me.LineShape13)
        Me.tabFFront.Controls.Add(Me.LineShape12)
        Me.tabFFront.Controls.Add(Me.LineShape11)
        Me.tabFFront.Controls.Add(Me.LineShape10)
        Me.tabFFront.Controls.Add(Me.LineShape9)
        Me.tabFFront.Controls.Add(Me.LineShape8)
        Me.tabFFront.Controls.Add(Me.LineShape7)
        Me.tabFFront.Controls.Add(Me.LineShape6)
        Me.tabFFront.Controls.Add(Me.LineShape5)
        Me.tabFFront.Controls.Add(Me.LineShape4)
        Me.tabFFront.Controls.Add(Me.LineShape3)
        Me.tabFFront.Controls.Add(Me.LineShape2)
        Me.tabFFront.Controls.Add(Me.LineShape1)
        Me.tabFFront.Controls.Add(Me.cbFMIL4)
        Me.tabFFront.Controls.Add(Me.cbFMIL3)
        Me.tabFFront.Controls.Add(Me.cbFMIL1)
        Me.tabFFront.Controls.Add(Me.cbFMILNOB)
        Me.tabFFront.Controls.Add(Me.cbFEO2)
        Me.tabFFront.Controls.Add(Me.cbFProf2)
        Me.tabFFront.Controls.Add(Me.cbFEO5)
        Me.tabFFront.Controls.Add(Me.cbFEO4)
        Me.tabFFront.Controls.Add(Me.cbFEO3)
        Me.tabFFront.Controls.Add(Me.cbFEO1)
        Me.tabFFront.Controls.Add(Me.cbFEONOB)
        Me.tabFFront.Controls.Add(Me.cbFProf5)
        Me.tabFFront.Controls.Add(Me.cbFProf4)
        Me.tabFFront.Controls.Add(Me.cbFProf3)
        Me.tabFFront.Controls.Add(Me.cbFProf1)
        Me.tabFFront.Controls.Add(Me.cbFProfNOB)
        Me.tabFFront.Controls.Add(Me.Label351)
        Me.tabFFront.Controls.Add(Me.Label358)
        Me.tabFFront.Controls.Add(Me.Label2)
        Me.tabFFront.Controls.Add(Me.Label26)
        Me.tabFFront.Controls.Add(Me.Label36)
        Me.tabFFront.Controls.Add(Me.Label48)
        Me.tabFFront.Controls.Add(Me.Label57)
        Me.tabFFront.Controls.Add(Me.Label61)
        Me.tabFFront.Controls.Add(Me.Label104)
        Me.tabFFront.Controls.Add(Me.Label98)
        Me.tabFFront.Controls.Add(Me.Label68)
        Me.tabFFront.Controls.Add(Me.Label31)
        Me.tabFFront.Controls.Add(Me.Label21)
        Me.tabFFront.Controls.Add(Me.Label114)
        Me.tabFFront.Controls.Add(Me.Label129)
        Me.tabFFront.Controls.Add(Me.Label136)
        Me.tabFFront.Controls.Add(Me.Label152)
        Me.tabFFront.Controls.Add(Me.Label164)
        Me.tabFFront.Controls.Add(Me.Label123)
        Me.tabFFront.Controls.Add(Me.LineShape40)
        Me.tabFFront.Controls.Add(Me.LineShape39)
        Me.tabFFront.Controls.Add(Me.LineShape38)
        Me.tabFFront.Controls.Add(Me.LineShape37)
        Me.tabFFront.Controls.Add(Me.LineShape36)
        Me.tabFFront.Controls.Add(Me.LineShape35)
        Me.tabFFront.Controls.Add(Me.LineShape34)
        Me.tabFFront.Controls.Add(Me.LineShape33)
        Me.tabFFront.Controls.Add(Me.LineShape32)
        Me.tabFFront.Controls.Add(Me.LineShape31)
        Me.tabFFront.Controls.Add(Me.LineShape30)
        Me.tabFFront.Controls.Add(Me.LineShape29)
        Me.tabFFront.Controls.Add(Me.LineShape24)
        Me.tabFFront.Controls.Add(Me.TextBox1)
        Me.tabFFront.Controls.Add(Me.cbFMIS2)
        Me.tabFFront.Controls.Add(Me.cbFMIS5)
        Me.tabFFront.Controls.Add(Me.cbFMIS4)
        Me.tabFFront.Controls.Add(Me.cbFMIS3)
        Me.tabFFront.Controls.Add(Me.cbFMIS1)
        Me.tabFFront.Controls.Add(Me.cbFMISNOB)
        Me.tabFFront.Controls.Add(Me.cbFTeam2)
        Me.tabFFront.Controls.Add(Me.cbFTeam5)
        Me.tabFFront.Controls.Add(Me.cbFTeam4)
        Me.tabFFront.Controls.Add(Me.cbFTeam3)
        Me.tabFFront.Controls.Add(Me.cbFTeam1)
        Me.tabFFront.Controls.Add(Me.cbFTeamNOB)
        Me.tabFFront.Controls.Add(Me.cbFMIL2)
        Me.tabFFront.Controls.Add(Me.cbFMIL5)
        Me.tabFFront.Location = New System.Drawing.Point(4, 22)
        Me.tabFFront.Name = "tabFFront"
        Me.tabFFront.Size = New System.Drawing.Size(999, 489)
        Me.tabFFront.TabIndex = 0
        Me.tabFFront.Text = "Front Page"
        '
        'tbFName1
        '
        Me.tbFName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFName1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFName1.Location = New System.Drawing.Point(7, 55)
        Me.tbFName1.MaxLength = 27
        Me.tbFName1.Name = "tbFName1"
        Me.tbFName1.Size = New System.Drawing.Size(550, 26)
        Me.tbFName1.TabIndex = 7
        '
        'tbFCounseler
        '
        Me.tbFCounseler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFCounseler.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFCounseler.Location = New System.Drawing.Point(535, 603)
        Me.tbFCounseler.MaxLength = 20
        Me.tbFCounseler.Name = "tbFCounseler"
        Me.tbFCounseler.Size = New System.Drawing.Size(207, 26)
        Me.tbFCounseler.TabIndex = 115
        '
        'tbFRSGrade
        '
        Me.tbFRSGrade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSGrade.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRSGrade.Location = New System.Drawing.Point(291, 266)
        Me.tbFRSGrade.MaxLength = 5
        Me.tbFRSGrade.Name = "tbFRSGrade"
        Me.tbFRSGrade.Size = New System.Drawing.Size(80, 26)
        Me.tbFRSGrade.TabIndex = 86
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
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label378.Location = New System.Drawing.Point(106, 193)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(79, 14)
        Me.Label378.TabIndex = 64
        Me.Label378.Text = "Type of Report"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(144, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 14)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "AT/ADSW/265"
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(57, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 14)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "TAR"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 14)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "ACT"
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
        'cbFOpsCdr
        '
        Me.cbFOpsCdr.AutoSize = True
        Me.cbFOpsCdr.Location = New System.Drawing.Point(436, 210)
        Me.cbFOpsCdr.Name = "cbFOpsCdr"
        Me.cbFOpsCdr.Size = New System.Drawing.Size(15, 14)
        Me.cbFOpsCdr.TabIndex = 70
        Me.cbFOpsCdr.UseVisualStyleBackColor = True
        '
        'coFDateCounseled
        '
        Me.coFDateCounseled.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coFDateCounseled.FormattingEnabled = True
        Me.coFDateCounseled.Location = New System.Drawing.Point(395, 602)
        Me.coFDateCounseled.MaxLength = 8
        Me.coFDateCounseled.Name = "coFDateCounseled"
        Me.coFDateCounseled.Size = New System.Drawing.Size(116, 26)
        Me.coFDateCounseled.TabIndex = 112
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
        'tbFPrimaryDuty
        '
        Me.tbFPrimaryDuty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFPrimaryDuty.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFPrimaryDuty.Location = New System.Drawing.Point(8, 473)
        Me.tbFPrimaryDuty.MaxLength = 14
        Me.tbFPrimaryDuty.Name = "tbFPrimaryDuty"
        Me.tbFPrimaryDuty.Size = New System.Drawing.Size(172, 24)
        Me.tbFPrimaryDuty.TabIndex = 106
        '
        'tbFDuties
        '
        Me.tbFDuties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFDuties.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFDuties.Location = New System.Drawing.Point(12, 474)
        Me.tbFDuties.MaxLength = 600
        Me.tbFDuties.Multiline = True
        Me.tbFDuties.Name = "tbFDuties"
        Me.tbFDuties.Size = New System.Drawing.Size(914, 81)
        Me.tbFDuties.TabIndex = 107
        '
        'tbFRSUIC
        '
        Me.tbFRSUIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRSUIC.Location = New System.Drawing.Point(736, 266)
        Me.tbFRSUIC.MaxLength = 5
        Me.tbFRSUIC.Name = "tbFRSUIC"
        Me.tbFRSUIC.Size = New System.Drawing.Size(84, 26)
        Me.tbFRSUIC.TabIndex = 95
        '
        'tbFRSTitle
        '
        Me.tbFRSTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSTitle.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRSTitle.Location = New System.Drawing.Point(498, 266)
        Me.tbFRSTitle.MaxLength = 14
        Me.tbFRSTitle.Name = "tbFRSTitle"
        Me.tbFRSTitle.Size = New System.Drawing.Size(225, 26)
        Me.tbFRSTitle.TabIndex = 92
        '
        'tbFRSDesig
        '
        Me.tbFRSDesig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSDesig.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRSDesig.Location = New System.Drawing.Point(392, 266)
        Me.tbFRSDesig.MaxLength = 4
        Me.tbFRSDesig.Name = "tbFRSDesig"
        Me.tbFRSDesig.Size = New System.Drawing.Size(86, 26)
        Me.tbFRSDesig.TabIndex = 89
        '
        'tbFReportingSenior
        '
        Me.tbFReportingSenior.BackColor = System.Drawing.SystemColors.Window
        Me.tbFReportingSenior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFReportingSenior.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFReportingSenior.Location = New System.Drawing.Point(10, 266)
        Me.tbFReportingSenior.MaxLength = 18
        Me.tbFReportingSenior.Name = "tbFReportingSenior"
        Me.tbFReportingSenior.Size = New System.Drawing.Size(262, 26)
        Me.tbFReportingSenior.TabIndex = 80
        '
        'tbFShipStation
        '
        Me.tbFShipStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFShipStation.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFShipStation.Location = New System.Drawing.Point(371, 113)
        Me.tbFShipStation.MaxLength = 18
        Me.tbFShipStation.Name = "tbFShipStation"
        Me.tbFShipStation.Size = New System.Drawing.Size(305, 26)
        Me.tbFShipStation.TabIndex = 37
        '
        'tbFRate1
        '
        Me.tbFRate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRate1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRate1.Location = New System.Drawing.Point(571, 57)
        Me.tbFRate1.MaxLength = 5
        Me.tbFRate1.Name = "tbFRate1"
        Me.tbFRate1.Size = New System.Drawing.Size(80, 26)
        Me.tbFRate1.TabIndex = 14
        '
        'tbFDesig1
        '
        Me.tbFDesig1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFDesig1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFDesig1.Location = New System.Drawing.Point(680, 58)
        Me.tbFDesig1.MaxLength = 7
        Me.tbFDesig1.Name = "tbFDesig1"
        Me.tbFDesig1.Size = New System.Drawing.Size(126, 26)
        Me.tbFDesig1.TabIndex = 17
        '
        'tbFPhysicalReadiness
        '
        Me.tbFPhysicalReadiness.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFPhysicalReadiness.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFPhysicalReadiness.Location = New System.Drawing.Point(469, 210)
        Me.tbFPhysicalReadiness.MaxLength = 4
        Me.tbFPhysicalReadiness.Name = "tbFPhysicalReadiness"
        Me.tbFPhysicalReadiness.Size = New System.Drawing.Size(119, 26)
        Me.tbFPhysicalReadiness.TabIndex = 73
        '
        'tbFUIC
        '
        Me.tbFUIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFUIC.Location = New System.Drawing.Point(250, 113)
        Me.tbFUIC.MaxLength = 5
        Me.tbFUIC.Name = "tbFUIC"
        Me.tbFUIC.Size = New System.Drawing.Size(91, 26)
        Me.tbFUIC.TabIndex = 34
        '
        'tbFAchievements
        '
        Me.tbFAchievements.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFAchievements.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFAchievements.Location = New System.Drawing.Point(12, 338)
        Me.tbFAchievements.MaxLength = 600
        Me.tbFAchievements.Multiline = True
        Me.tbFAchievements.Name = "tbFAchievements"
        Me.tbFAchievements.Size = New System.Drawing.Size(914, 67)
        Me.tbFAchievements.TabIndex = 102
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
        Me.Label365.Text = "For Mid-term Counseling Use. (When completing FITREP," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter 30 and 31 from counseling worksheet, sign 32.)"
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label366.Location = New System.Drawing.Point(2, 435)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(872, 15)
        Me.Label366.TabIndex = 104
        Me.Label366.Text = "29. Primary/Collateral/Watchstanding duties (Enter primary duty abbreviation in box)"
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
        'tbFRSSocSecNm
        '
        Me.tbFRSSocSecNm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSSocSecNm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRSSocSecNm.Location = New System.Drawing.Point(832, 268)
        Me.tbFRSSocSecNm.Mask = "000-00-0000"
        Me.tbFRSSocSecNm.Name = "tbFRSSocSecNm"
        Me.tbFRSSocSecNm.Size = New System.Drawing.Size(123, 26)
        Me.tbFRSSocSecNm.TabIndex = 98
        Me.tbFRSSocSecNm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'coFBilletSubcat
        '
        Me.coFBilletSubcat.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coFBilletSubcat.FormattingEnabled = True
        Me.coFBilletSubcat.Location = New System.Drawing.Point(778, 210)
        Me.coFBilletSubcat.MaxLength = 10
        Me.coFBilletSubcat.Name = "coFBilletSubcat"
        Me.coFBilletSubcat.Size = New System.Drawing.Size(174, 26)
        Me.coFBilletSubcat.TabIndex = 77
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
        'cbFConcurrent
        '
        Me.cbFConcurrent.AutoSize = True
        Me.cbFConcurrent.Location = New System.Drawing.Point(336, 210)
        Me.cbFConcurrent.Name = "cbFConcurrent"
        Me.cbFConcurrent.Size = New System.Drawing.Size(15, 14)
        Me.cbFConcurrent.TabIndex = 68
        Me.cbFConcurrent.UseVisualStyleBackColor = True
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
        'cbFRegular
        '
        Me.cbFRegular.AutoSize = True
        Me.cbFRegular.Location = New System.Drawing.Point(190, 210)
        Me.cbFRegular.Name = "cbFRegular"
        Me.cbFRegular.Size = New System.Drawing.Size(15, 14)
        Me.cbFRegular.TabIndex = 66
        Me.cbFRegular.UseVisualStyleBackColor = True
        '
        'cbFNOB
        '
        Me.cbFNOB.AutoSize = True
        Me.cbFNOB.Location = New System.Drawing.Point(75, 210)
        Me.cbFNOB.Name = "cbFNOB"
        Me.cbFNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFNOB.TabIndex = 62
        Me.cbFNOB.UseVisualStyleBackColor = True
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
        'dteFToDate
        '
        Me.dteFToDate.CustomFormat = " "
        Me.dteFToDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteFToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteFToDate.Location = New System.Drawing.Point(799, 152)
        Me.dteFToDate.Name = "dteFToDate"
        Me.dteFToDate.Size = New System.Drawing.Size(119, 26)
        Me.dteFToDate.TabIndex = 59
        '
        'dteFFromDate
        '
        Me.dteFFromDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dteFFromDate.CustomFormat = " "
        Me.dteFFromDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteFFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteFFromDate.Location = New System.Drawing.Point(585, 152)
        Me.dteFFromDate.Name = "dteFFromDate"
        Me.dteFFromDate.Size = New System.Drawing.Size(119, 26)
        Me.dteFFromDate.TabIndex = 57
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
        'cbFSpecial
        '
        Me.cbFSpecial.AutoSize = True
        Me.cbFSpecial.Location = New System.Drawing.Point(469, 160)
        Me.cbFSpecial.Name = "cbFSpecial"
        Me.cbFSpecial.Size = New System.Drawing.Size(15, 14)
        Me.cbFSpecial.TabIndex = 53
        Me.cbFSpecial.UseVisualStyleBackColor = True
        '
        'cbFFrocking
        '
        Me.cbFFrocking.AutoSize = True
        Me.cbFFrocking.Location = New System.Drawing.Point(368, 160)
        Me.cbFFrocking.Name = "cbFFrocking"
        Me.cbFFrocking.Size = New System.Drawing.Size(15, 14)
        Me.cbFFrocking.TabIndex = 51
        Me.cbFFrocking.UseVisualStyleBackColor = True
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label385.Location = New System.Drawing.Point(267, 151)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(95, 28)
        Me.Label385.TabIndex = 49
        Me.Label385.Text = "12. Detachment of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reporting Senior"
        '
        'cbFDetInd
        '
        Me.cbFDetInd.AutoSize = True
        Me.cbFDetInd.Location = New System.Drawing.Point(242, 160)
        Me.cbFDetInd.Name = "cbFDetInd"
        Me.cbFDetInd.Size = New System.Drawing.Size(15, 14)
        Me.cbFDetInd.TabIndex = 50
        Me.cbFDetInd.UseVisualStyleBackColor = True
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label388.Location = New System.Drawing.Point(156, 151)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(82, 28)
        Me.Label388.TabIndex = 47
        Me.Label388.Text = "11. Detachment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Individual"
        '
        'lblFPeriodic
        '
        Me.lblFPeriodic.AutoSize = True
        Me.lblFPeriodic.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFPeriodic.Location = New System.Drawing.Point(64, 160)
        Me.lblFPeriodic.Name = "lblFPeriodic"
        Me.lblFPeriodic.Size = New System.Drawing.Size(63, 14)
        Me.lblFPeriodic.TabIndex = 46
        Me.lblFPeriodic.Text = "10. Periodic"
        '
        'cbFPeriodic
        '
        Me.cbFPeriodic.AutoSize = True
        Me.cbFPeriodic.Location = New System.Drawing.Point(130, 160)
        Me.cbFPeriodic.Name = "cbFPeriodic"
        Me.cbFPeriodic.Size = New System.Drawing.Size(15, 14)
        Me.cbFPeriodic.TabIndex = 48
        Me.cbFPeriodic.UseVisualStyleBackColor = True
        '
        'lblFRptType
        '
        Me.lblFRptType.AutoSize = True
        Me.lblFRptType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFRptType.Location = New System.Drawing.Point(2, 147)
        Me.lblFRptType.Name = "lblFRptType"
        Me.lblFRptType.Size = New System.Drawing.Size(69, 28)
        Me.lblFRptType.TabIndex = 45
        Me.lblFRptType.Text = "Occasion for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report"
        '
        'dteFDateReported
        '
        Me.dteFDateReported.CustomFormat = " "
        Me.dteFDateReported.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteFDateReported.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteFDateReported.Location = New System.Drawing.Point(832, 113)
        Me.dteFDateReported.Name = "dteFDateReported"
        Me.dteFDateReported.Size = New System.Drawing.Size(124, 26)
        Me.dteFDateReported.TabIndex = 43
        '
        'lblFDateReported
        '
        Me.lblFDateReported.AutoSize = True
        Me.lblFDateReported.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDateReported.Location = New System.Drawing.Point(830, 92)
        Me.lblFDateReported.Name = "lblFDateReported"
        Me.lblFDateReported.Size = New System.Drawing.Size(86, 14)
        Me.lblFDateReported.TabIndex = 42
        Me.lblFDateReported.Text = "9. Date Reported"
        '
        'coFPromotionStatus
        '
        Me.coFPromotionStatus.DropDownWidth = 116
        Me.coFPromotionStatus.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coFPromotionStatus.FormattingEnabled = True
        Me.coFPromotionStatus.IntegralHeight = False
        Me.coFPromotionStatus.Location = New System.Drawing.Point(700, 113)
        Me.coFPromotionStatus.MaxLength = 8
        Me.coFPromotionStatus.Name = "coFPromotionStatus"
        Me.coFPromotionStatus.Size = New System.Drawing.Size(116, 26)
        Me.coFPromotionStatus.TabIndex = 40
        '
        'lblFPromotionStatus
        '
        Me.lblFPromotionStatus.AutoSize = True
        Me.lblFPromotionStatus.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFPromotionStatus.Location = New System.Drawing.Point(697, 92)
        Me.lblFPromotionStatus.Name = "lblFPromotionStatus"
        Me.lblFPromotionStatus.Size = New System.Drawing.Size(100, 14)
        Me.lblFPromotionStatus.TabIndex = 39
        Me.lblFPromotionStatus.Text = "8. Promotion Status"
        '
        'lblFShipStation
        '
        Me.lblFShipStation.AutoSize = True
        Me.lblFShipStation.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFShipStation.Location = New System.Drawing.Point(368, 92)
        Me.lblFShipStation.Name = "lblFShipStation"
        Me.lblFShipStation.Size = New System.Drawing.Size(75, 14)
        Me.lblFShipStation.TabIndex = 36
        Me.lblFShipStation.Text = "7. Ship/Station"
        '
        'lblFUIC
        '
        Me.lblFUIC.AutoSize = True
        Me.lblFUIC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFUIC.Location = New System.Drawing.Point(239, 92)
        Me.lblFUIC.Name = "lblFUIC"
        Me.lblFUIC.Size = New System.Drawing.Size(38, 14)
        Me.lblFUIC.TabIndex = 33
        Me.lblFUIC.Text = "6. UIC"
        '
        'cbFATADSW
        '
        Me.cbFATADSW.AutoSize = True
        Me.cbFATADSW.Location = New System.Drawing.Point(170, 113)
        Me.cbFATADSW.Name = "cbFATADSW"
        Me.cbFATADSW.Size = New System.Drawing.Size(15, 14)
        Me.cbFATADSW.TabIndex = 31
        Me.cbFATADSW.UseVisualStyleBackColor = True
        '
        'cbFInactive
        '
        Me.cbFInactive.AutoSize = True
        Me.cbFInactive.Location = New System.Drawing.Point(111, 113)
        Me.cbFInactive.Name = "cbFInactive"
        Me.cbFInactive.Size = New System.Drawing.Size(15, 14)
        Me.cbFInactive.TabIndex = 29
        Me.cbFInactive.UseVisualStyleBackColor = True
        '
        'cbFTAR
        '
        Me.cbFTAR.AutoSize = True
        Me.cbFTAR.Location = New System.Drawing.Point(64, 113)
        Me.cbFTAR.Name = "cbFTAR"
        Me.cbFTAR.Size = New System.Drawing.Size(15, 14)
        Me.cbFTAR.TabIndex = 27
        Me.cbFTAR.UseVisualStyleBackColor = True
        '
        'cbFActive
        '
        Me.cbFActive.AutoSize = True
        Me.cbFActive.Location = New System.Drawing.Point(26, 113)
        Me.cbFActive.Name = "cbFActive"
        Me.cbFActive.Size = New System.Drawing.Size(15, 14)
        Me.cbFActive.TabIndex = 25
        Me.cbFActive.UseVisualStyleBackColor = True
        '
        'lblFType1
        '
        Me.lblFType1.AutoSize = True
        Me.lblFType1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFType1.Location = New System.Drawing.Point(4, 93)
        Me.lblFType1.Name = "lblFType1"
        Me.lblFType1.Size = New System.Drawing.Size(16, 14)
        Me.lblFType1.TabIndex = 23
        Me.lblFType1.Text = "5."
        '
        'tbFSSN1
        '
        Me.tbFSSN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFSSN1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFSSN1.Location = New System.Drawing.Point(828, 58)
        Me.tbFSSN1.Mask = "000-00-0000"
        Me.tbFSSN1.Name = "tbFSSN1"
        Me.tbFSSN1.Size = New System.Drawing.Size(124, 26)
        Me.tbFSSN1.TabIndex = 20
        Me.tbFSSN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFSSN1
        '
        Me.lblFSSN1.AutoSize = True
        Me.lblFSSN1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFSSN1.Location = New System.Drawing.Point(830, 40)
        Me.lblFSSN1.Name = "lblFSSN1"
        Me.lblFSSN1.Size = New System.Drawing.Size(37, 14)
        Me.lblFSSN1.TabIndex = 19
        Me.lblFSSN1.Text = "4. SSN"
        '
        'lblFDesig1
        '
        Me.lblFDesig1.AutoSize = True
        Me.lblFDesig1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDesig1.Location = New System.Drawing.Point(682, 40)
        Me.lblFDesig1.Name = "lblFDesig1"
        Me.lblFDesig1.Size = New System.Drawing.Size(74, 14)
        Me.lblFDesig1.TabIndex = 16
        Me.lblFDesig1.Text = "3. Designation"
        '
        'lblFRate1
        '
        Me.lblFRate1.AutoSize = True
        Me.lblFRate1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFRate1.Location = New System.Drawing.Point(574, 40)
        Me.lblFRate1.Name = "lblFRate1"
        Me.lblFRate1.Size = New System.Drawing.Size(49, 14)
        Me.lblFRate1.TabIndex = 13
        Me.lblFRate1.Text = "2. Rank"
        '
        'lblFName1
        '
        Me.lblFName1.AutoSize = True
        Me.lblFName1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFName1.Location = New System.Drawing.Point(3, 40)
        Me.lblFName1.Name = "lblFName1"
        Me.lblFName1.Size = New System.Drawing.Size(151, 14)
        Me.lblFName1.TabIndex = 6
        Me.lblFName1.Text = "1. Name (Last, First MI Suffix)"
        '
        'lblFRpt1
        '
        Me.lblFRpt1.AutoSize = True
        Me.lblFRpt1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblFRpt1.Location = New System.Drawing.Point(2, 7)
        Me.lblFRpt1.Name = "lblFRpt1"
        Me.lblFRpt1.Size = New System.Drawing.Size(283, 19)
        Me.lblFRpt1.TabIndex = 0
        Me.lblFRpt1.Text = "Fitness Report && Counseling Record (W2-O6)"
        '
        'LineShape42
        '
        Me.LineShape42.BackColor = System.Drawing.Color.Black
        Me.LineShape42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape42.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape42.Location = New System.Drawing.Point(959, 35)
        Me.LineShape42.Name = "LineShape42"
        Me.LineShape42.Size = New System.Drawing.Size(2, 985)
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
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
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
        'cbFMIL4
        '
        Me.cbFMIL4.AutoSize = True
        Me.cbFMIL4.Location = New System.Drawing.Point(743, 858)
        Me.cbFMIL4.Name = "cbFMIL4"
        Me.cbFMIL4.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIL4.TabIndex = 234
        Me.cbFMIL4.UseVisualStyleBackColor = True
        '
        'cbFMIL3
        '
        Me.cbFMIL3.AutoSize = True
        Me.cbFMIL3.Location = New System.Drawing.Point(605, 858)
        Me.cbFMIL3.Name = "cbFMIL3"
        Me.cbFMIL3.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIL3.TabIndex = 233
        Me.cbFMIL3.UseVisualStyleBackColor = True
        '
        'cbFMIL1
        '
        Me.cbFMIL1.AutoSize = True
        Me.cbFMIL1.Location = New System.Drawing.Point(329, 858)
        Me.cbFMIL1.Name = "cbFMIL1"
        Me.cbFMIL1.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIL1.TabIndex = 231
        Me.cbFMIL1.UseVisualStyleBackColor = True
        '
        'cbFMILNOB
        '
        Me.cbFMILNOB.AutoSize = True
        Me.cbFMILNOB.Location = New System.Drawing.Point(230, 858)
        Me.cbFMILNOB.Name = "cbFMILNOB"
        Me.cbFMILNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFMILNOB.TabIndex = 230
        Me.cbFMILNOB.UseVisualStyleBackColor = True
        '
        'cbFEO2
        '
        Me.cbFEO2.AutoSize = True
        Me.cbFEO2.Location = New System.Drawing.Point(467, 796)
        Me.cbFEO2.Name = "cbFEO2"
        Me.cbFEO2.Size = New System.Drawing.Size(15, 14)
        Me.cbFEO2.TabIndex = 223
        Me.cbFEO2.UseVisualStyleBackColor = True
        '
        'cbFProf2
        '
        Me.cbFProf2.AutoSize = True
        Me.cbFProf2.Location = New System.Drawing.Point(467, 734)
        Me.cbFProf2.Name = "cbFProf2"
        Me.cbFProf2.Size = New System.Drawing.Size(15, 14)
        Me.cbFProf2.TabIndex = 214
        Me.cbFProf2.UseVisualStyleBackColor = True
        '
        'cbFEO5
        '
        Me.cbFEO5.AutoSize = True
        Me.cbFEO5.Location = New System.Drawing.Point(882, 796)
        Me.cbFEO5.Name = "cbFEO5"
        Me.cbFEO5.Size = New System.Drawing.Size(15, 14)
        Me.cbFEO5.TabIndex = 226
        Me.cbFEO5.UseVisualStyleBackColor = True
        '
        'cbFEO4
        '
        Me.cbFEO4.AutoSize = True
        Me.cbFEO4.Location = New System.Drawing.Point(743, 796)
        Me.cbFEO4.Name = "cbFEO4"
        Me.cbFEO4.Size = New System.Drawing.Size(15, 14)
        Me.cbFEO4.TabIndex = 225
        Me.cbFEO4.UseVisualStyleBackColor = True
        '
        'cbFEO3
        '
        Me.cbFEO3.AutoSize = True
        Me.cbFEO3.Location = New System.Drawing.Point(605, 796)
        Me.cbFEO3.Name = "cbFEO3"
        Me.cbFEO3.Size = New System.Drawing.Size(15, 14)
        Me.cbFEO3.TabIndex = 224
        Me.cbFEO3.UseVisualStyleBackColor = True
        '
        'cbFEO1
        '
        Me.cbFEO1.AutoSize = True
        Me.cbFEO1.Location = New System.Drawing.Point(329, 796)
        Me.cbFEO1.Name = "cbFEO1"
        Me.cbFEO1.Size = New System.Drawing.Size(15, 14)
        Me.cbFEO1.TabIndex = 222
        Me.cbFEO1.UseVisualStyleBackColor = True
        '
        'cbFEONOB
        '
        Me.cbFEONOB.AutoSize = True
        Me.cbFEONOB.Location = New System.Drawing.Point(230, 796)
        Me.cbFEONOB.Name = "cbFEONOB"
        Me.cbFEONOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFEONOB.TabIndex = 221
        Me.cbFEONOB.UseVisualStyleBackColor = True
        '
        'cbFProf5
        '
        Me.cbFProf5.AutoSize = True
        Me.cbFProf5.Location = New System.Drawing.Point(882, 734)
        Me.cbFProf5.Name = "cbFProf5"
        Me.cbFProf5.Size = New System.Drawing.Size(15, 14)
        Me.cbFProf5.TabIndex = 217
        Me.cbFProf5.UseVisualStyleBackColor = True
        '
        'cbFProf4
        '
        Me.cbFProf4.AutoSize = True
        Me.cbFProf4.Location = New System.Drawing.Point(743, 734)
        Me.cbFProf4.Name = "cbFProf4"
        Me.cbFProf4.Size = New System.Drawing.Size(15, 14)
        Me.cbFProf4.TabIndex = 216
        Me.cbFProf4.UseVisualStyleBackColor = True
        '
        'cbFProf3
        '
        Me.cbFProf3.AutoSize = True
        Me.cbFProf3.Location = New System.Drawing.Point(605, 734)
        Me.cbFProf3.Name = "cbFProf3"
        Me.cbFProf3.Size = New System.Drawing.Size(15, 14)
        Me.cbFProf3.TabIndex = 215
        Me.cbFProf3.UseVisualStyleBackColor = True
        '
        'cbFProf1
        '
        Me.cbFProf1.AutoSize = True
        Me.cbFProf1.Location = New System.Drawing.Point(329, 734)
        Me.cbFProf1.Name = "cbFProf1"
        Me.cbFProf1.Size = New System.Drawing.Size(15, 14)
        Me.cbFProf1.TabIndex = 213
        Me.cbFProf1.UseVisualStyleBackColor = True
        '
        'cbFProfNOB
        '
        Me.cbFProfNOB.AutoSize = True
        Me.cbFProfNOB.Location = New System.Drawing.Point(230, 734)
        Me.cbFProfNOB.Name = "cbFProfNOB"
        Me.cbFProfNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFProfNOB.TabIndex = 212
        Me.cbFProfNOB.UseVisualStyleBackColor = True
        '
        'Label351
        '
        Me.Label351.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label351.Location = New System.Drawing.Point(3, 640)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(954, 28)
        Me.Label351.TabIndex = 200
        Me.Label351.Text = "PERFORMANCE TRAITS: 1.0 - Below standards/not progressing or UNSAT in any one standard; 2.0 - Does not yet meet all 3.0 standards; 3.0 - Meets all 3.0 standards; 4.0 - Exceeds most 3.0 standards; 5.0 - Meets overall criteria and most of the specific standards for 5.0. Standards are not all inclusive."
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label358.Location = New System.Drawing.Point(23, 684)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(123, 15)
        Me.Label358.TabIndex = 202
        Me.Label358.Text = "PERFORMANCE TRAITS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 1026)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 14)
        Me.Label2.TabIndex = 261
        Me.Label2.Text = "NAVPERS 1610/2 (REV 05-2025)"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(269, 676)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(134, 28)
        Me.Label26.TabIndex = 204
        Me.Label26.Text = "1.0*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Below Standards"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label36.Location = New System.Drawing.Point(545, 676)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(134, 28)
        Me.Label36.TabIndex = 206
        Me.Label36.Text = "3.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Meets Standards"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label48.Location = New System.Drawing.Point(683, 676)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(134, 28)
        Me.Label48.TabIndex = 207
        Me.Label48.Text = "4.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Above Standards"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label57.Location = New System.Drawing.Point(821, 676)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(136, 28)
        Me.Label57.TabIndex = 208
        Me.Label57.Text = "5.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Greatly Exceeds Standards"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label61.Location = New System.Drawing.Point(5, 714)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(198, 28)
        Me.Label61.TabIndex = 210
        Me.Label61.Text = "33. PROFESSIONAL EXPERTISE:"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label104.Location = New System.Drawing.Point(5, 804)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(198, 26)
        Me.Label104.TabIndex = 220
        Me.Label104.Text = "Contributions to growth and development, human worth, community"
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label98.Location = New System.Drawing.Point(5, 776)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(198, 28)
        Me.Label98.TabIndex = 219
        Me.Label98.Text = "34. COMMAND OR ORGANIZATIONAL CLIMATE:"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label68.Location = New System.Drawing.Point(5, 742)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(198, 26)
        Me.Label68.TabIndex = 211
        Me.Label68.Text = "Professional knowledge, proficiency, and qualifications"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(407, 676)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(134, 28)
        Me.Label31.TabIndex = 205
        Me.Label31.Text = "2.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Progressing"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(209, 676)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 28)
        Me.Label21.TabIndex = 203
        Me.Label21.Text = "NOB"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label114.Location = New System.Drawing.Point(5, 838)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(198, 28)
        Me.Label114.TabIndex = 228
        Me.Label114.Text = "35. MILITARY BEARING/ CHARACTER:"
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label129.Location = New System.Drawing.Point(5, 900)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(198, 28)
        Me.Label129.TabIndex = 237
        Me.Label129.Text = "36. TEAMWORK:"
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label136.Location = New System.Drawing.Point(5, 928)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(198, 26)
        Me.Label136.TabIndex = 238
        Me.Label136.Text = "Contributions toward team building and team results"
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label152.Location = New System.Drawing.Point(5, 962)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(198, 28)
        Me.Label152.TabIndex = 246
        Me.Label152.Text = "37. MISSION ACCOMPLISHMENT AND INITIATIVE:"
        '
        'Label164
        '
        Me.Label164.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label164.Location = New System.Drawing.Point(5, 990)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(198, 26)
        Me.Label164.TabIndex = 247
        Me.Label164.Text = "Taking initiative, planning/prioritizing, achieving mission"
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label123.Location = New System.Drawing.Point(5, 866)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(198, 26)
        Me.Label123.TabIndex = 229
        Me.Label123.Text = "Appearance, conduct, physical fitness, adherence to Navy Core Values"
        '
        'LineShape40
        '
        Me.LineShape40.BackColor = System.Drawing.Color.Black
        Me.LineShape40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape40.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape40.Location = New System.Drawing.Point(819, 672)
        Me.LineShape40.Name = "LineShape40"
        Me.LineShape40.Size = New System.Drawing.Size(2, 348)
        Me.LineShape40.TabIndex = 260
        '
        'LineShape39
        '
        Me.LineShape39.BackColor = System.Drawing.Color.Black
        Me.LineShape39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape39.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape39.Location = New System.Drawing.Point(681, 672)
        Me.LineShape39.Name = "LineShape39"
        Me.LineShape39.Size = New System.Drawing.Size(2, 348)
        Me.LineShape39.TabIndex = 259
        '
        'LineShape38
        '
        Me.LineShape38.BackColor = System.Drawing.Color.Black
        Me.LineShape38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape38.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape38.Location = New System.Drawing.Point(543, 672)
        Me.LineShape38.Name = "LineShape38"
        Me.LineShape38.Size = New System.Drawing.Size(2, 348)
        Me.LineShape38.TabIndex = 258
        '
        'LineShape37
        '
        Me.LineShape37.BackColor = System.Drawing.Color.Black
        Me.LineShape37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape37.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape37.Location = New System.Drawing.Point(405, 672)
        Me.LineShape37.Name = "LineShape37"
        Me.LineShape37.Size = New System.Drawing.Size(2, 348)
        Me.LineShape37.TabIndex = 257
        '
        'LineShape36
        '
        Me.LineShape36.BackColor = System.Drawing.Color.Black
        Me.LineShape36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape36.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape36.Location = New System.Drawing.Point(267, 672)
        Me.LineShape36.Name = "LineShape36"
        Me.LineShape36.Size = New System.Drawing.Size(2, 348)
        Me.LineShape36.TabIndex = 256
        '
        'LineShape35
        '
        Me.LineShape35.BackColor = System.Drawing.Color.Black
        Me.LineShape35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape35.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape35.Location = New System.Drawing.Point(207, 672)
        Me.LineShape35.Name = "LineShape35"
        Me.LineShape35.Size = New System.Drawing.Size(2, 348)
        Me.LineShape35.TabIndex = 255
        '
        'LineShape34
        '
        Me.LineShape34.BackColor = System.Drawing.Color.Black
        Me.LineShape34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape34.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape34.Location = New System.Drawing.Point(0, 1018)
        Me.LineShape34.Name = "LineShape34"
        Me.LineShape34.Size = New System.Drawing.Size(960, 2)
        Me.LineShape34.TabIndex = 254
        '
        'LineShape33
        '
        Me.LineShape33.BackColor = System.Drawing.Color.Black
        Me.LineShape33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape33.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape33.Location = New System.Drawing.Point(0, 956)
        Me.LineShape33.Name = "LineShape33"
        Me.LineShape33.Size = New System.Drawing.Size(960, 2)
        Me.LineShape33.TabIndex = 245
        '
        'LineShape32
        '
        Me.LineShape32.BackColor = System.Drawing.Color.Black
        Me.LineShape32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape32.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape32.Location = New System.Drawing.Point(0, 894)
        Me.LineShape32.Name = "LineShape32"
        Me.LineShape32.Size = New System.Drawing.Size(960, 2)
        Me.LineShape32.TabIndex = 236
        '
        'LineShape31
        '
        Me.LineShape31.BackColor = System.Drawing.Color.Black
        Me.LineShape31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape31.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape31.Location = New System.Drawing.Point(0, 832)
        Me.LineShape31.Name = "LineShape31"
        Me.LineShape31.Size = New System.Drawing.Size(960, 2)
        Me.LineShape31.TabIndex = 227
        '
        'LineShape30
        '
        Me.LineShape30.BackColor = System.Drawing.Color.Black
        Me.LineShape30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape30.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape30.Location = New System.Drawing.Point(0, 770)
        Me.LineShape30.Name = "LineShape30"
        Me.LineShape30.Size = New System.Drawing.Size(960, 2)
        Me.LineShape30.TabIndex = 218
        '
        'LineShape29
        '
        Me.LineShape29.BackColor = System.Drawing.Color.Black
        Me.LineShape29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape29.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape29.Location = New System.Drawing.Point(0, 708)
        Me.LineShape29.Name = "LineShape29"
        Me.LineShape29.Size = New System.Drawing.Size(960, 2)
        Me.LineShape29.TabIndex = 209
        '
        'LineShape24
        '
        Me.LineShape24.BackColor = System.Drawing.Color.Black
        Me.LineShape24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape24.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape24.Location = New System.Drawing.Point(0, 670)
        Me.LineShape24.Name = "LineShape24"
        Me.LineShape24.Size = New System.Drawing.Size(960, 2)
        Me.LineShape24.TabIndex = 201
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox1.Location = New System.Drawing.Point(317, 1026)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(269, 13)
        Me.TextBox1.TabIndex = 262
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "CUI When Filled In - Previous Editions are Obsolete"
        '
        'cbFMIS2
        '
        Me.cbFMIS2.AutoSize = True
        Me.cbFMIS2.Location = New System.Drawing.Point(467, 982)
        Me.cbFMIS2.Name = "cbFMIS2"
        Me.cbFMIS2.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIS2.TabIndex = 250
        Me.cbFMIS2.UseVisualStyleBackColor = True
        '
        'cbFMIS5
        '
        Me.cbFMIS5.AutoSize = True
        Me.cbFMIS5.Location = New System.Drawing.Point(882, 982)
        Me.cbFMIS5.Name = "cbFMIS5"
        Me.cbFMIS5.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIS5.TabIndex = 253
        Me.cbFMIS5.UseVisualStyleBackColor = True
        '
        'cbFMIS4
        '
        Me.cbFMIS4.AutoSize = True
        Me.cbFMIS4.Location = New System.Drawing.Point(743, 982)
        Me.cbFMIS4.Name = "cbFMIS4"
        Me.cbFMIS4.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIS4.TabIndex = 252
        Me.cbFMIS4.UseVisualStyleBackColor = True
        '
        'cbFMIS3
        '
        Me.cbFMIS3.AutoSize = True
        Me.cbFMIS3.Location = New System.Drawing.Point(605, 982)
        Me.cbFMIS3.Name = "cbFMIS3"
        Me.cbFMIS3.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIS3.TabIndex = 251
        Me.cbFMIS3.UseVisualStyleBackColor = True
        '
        'cbFMIS1
        '
        Me.cbFMIS1.AutoSize = True
        Me.cbFMIS1.Location = New System.Drawing.Point(329, 982)
        Me.cbFMIS1.Name = "cbFMIS1"
        Me.cbFMIS1.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIS1.TabIndex = 249
        Me.cbFMIS1.UseVisualStyleBackColor = True
        '
        'cbFMISNOB
        '
        Me.cbFMISNOB.AutoSize = True
        Me.cbFMISNOB.Location = New System.Drawing.Point(230, 982)
        Me.cbFMISNOB.Name = "cbFMISNOB"
        Me.cbFMISNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFMISNOB.TabIndex = 248
        Me.cbFMISNOB.UseVisualStyleBackColor = True
        '
        'cbFTeam2
        '
        Me.cbFTeam2.AutoSize = True
        Me.cbFTeam2.Location = New System.Drawing.Point(467, 920)
        Me.cbFTeam2.Name = "cbFTeam2"
        Me.cbFTeam2.Size = New System.Drawing.Size(15, 14)
        Me.cbFTeam2.TabIndex = 241
        Me.cbFTeam2.UseVisualStyleBackColor = True
        '
        'cbFTeam5
        '
        Me.cbFTeam5.AutoSize = True
        Me.cbFTeam5.Location = New System.Drawing.Point(882, 920)
        Me.cbFTeam5.Name = "cbFTeam5"
        Me.cbFTeam5.Size = New System.Drawing.Size(15, 14)
        Me.cbFTeam5.TabIndex = 244
        Me.cbFTeam5.UseVisualStyleBackColor = True
        '
        'cbFTeam4
        '
        Me.cbFTeam4.AutoSize = True
        Me.cbFTeam4.Location = New System.Drawing.Point(743, 920)
        Me.cbFTeam4.Name = "cbFTeam4"
        Me.cbFTeam4.Size = New System.Drawing.Size(15, 14)
        Me.cbFTeam4.TabIndex = 243
        Me.cbFTeam4.UseVisualStyleBackColor = True
        '
        'cbFTeam3
        '
        Me.cbFTeam3.AutoSize = True
        Me.cbFTeam3.Location = New System.Drawing.Point(605, 920)
        Me.cbFTeam3.Name = "cbFTeam3"
        Me.cbFTeam3.Size = New System.Drawing.Size(15, 14)
        Me.cbFTeam3.TabIndex = 242
        Me.cbFTeam3.UseVisualStyleBackColor = True
        '
        'cbFTeam1
        '
        Me.cbFTeam1.AutoSize = True
        Me.cbFTeam1.Location = New System.Drawing.Point(329, 920)
        Me.cbFTeam1.Name = "cbFTeam1"
        Me.cbFTeam1.Size = New System.Drawing.Size(15, 14)
        Me.cbFTeam1.TabIndex = 240
        Me.cbFTeam1.UseVisualStyleBackColor = True
        '
        'cbFTeamNOB
        '
        Me.cbFTeamNOB.AutoSize = True
        Me.cbFTeamNOB.Location = New System.Drawing.Point(230, 920)
        Me.cbFTeamNOB.Name = "cbFTeamNOB"
        Me.cbFTeamNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFTeamNOB.TabIndex = 239
        Me.cbFTeamNOB.UseVisualStyleBackColor = True
        '
        'cbFMIL2
        '
        Me.cbFMIL2.AutoSize = True
        Me.cbFMIL2.Location = New System.Drawing.Point(467, 858)
        Me.cbFMIL2.Name = "cbFMIL2"
        Me.cbFMIL2.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIL2.TabIndex = 232
        Me.cbFMIL2.UseVisualStyleBackColor = True
        '
        'cbFMIL5
        '
        Me.cbFMIL5.AutoSize = True
        Me.cbFMIL5.Location = New System.Drawing.Point(882, 858)
        Me.cbFMIL5.Name = "cbFMIL5"
        Me.cbFMIL5.Size = New System.Drawing.Size(15, 14)
        Me.cbFMIL5.TabIndex = 235
        Me.cbFMIL5.UseVisualStyleBackColor = True
        '
        'tabFBack
        '
        Me.tabFBack.AutoScroll = True
        Me.tabFBack.BackColor = System.Drawing.Color.White
        Me.tabFBack.Controls.Add(Me.LineShape44)
        Me.tabFBack.Controls.Add(Me.tbFRate2)
        Me.tabFBack.Controls.Add(Me.tbFDesig2)
        Me.tabFBack.Controls.Add(Me.tbFName2)
        Me.tabFBack.Controls.Add(Me.tbFSSN2)
        Me.tabFBack.Controls.Add(Me.Label383)
        Me.tabFBack.Controls.Add(Me.Label405)
        Me.tabFBack.Controls.Add(Me.Label406)
        Me.tabFBack.Controls.Add(Me.Label407)
        Me.tabFBack.Controls.Add(Me.Label409)
        Me.tabFBack.Controls.Add(Me.LineShape79)
        Me.tabFBack.Controls.Add(Me.LineShape47)
        Me.tabFBack.Controls.Add(Me.LineShape46)
        Me.tabFBack.Controls.Add(Me.LineShape45)
        Me.tabFBack.Controls.Add(Me.LineShape43)
        Me.tabFBack.Controls.Add(Me.Label278)
        Me.tabFBack.Controls.Add(Me.Label287)
        Me.tabFBack.Controls.Add(Me.Label291)
        Me.tabFBack.Controls.Add(Me.Label292)
        Me.tabFBack.Controls.Add(Me.Label313)
        Me.tabFBack.Controls.Add(Me.Label314)
        Me.tabFBack.Controls.Add(Me.Label320)
        Me.tabFBack.Controls.Add(Me.Label329)
        Me.tabFBack.Controls.Add(Me.Label338)
        Me.tabFBack.Controls.Add(Me.Label344)
        Me.tabFBack.Controls.Add(Me.Label346)
        Me.tabFBack.Controls.Add(Me.Label349)
        Me.tabFBack.Controls.Add(Me.Label354)
        Me.tabFBack.Controls.Add(Me.Label356)
        Me.tabFBack.Controls.Add(Me.Label360)
        Me.tabFBack.Controls.Add(Me.Label14)
        Me.tabFBack.Controls.Add(Me.Label16)
        Me.tabFBack.Controls.Add(Me.cbFTAC5)
        Me.tabFBack.Controls.Add(Me.cbFTAC2)
        Me.tabFBack.Controls.Add(Me.cbFTAC4)
        Me.tabFBack.Controls.Add(Me.cbFTAC3)
        Me.tabFBack.Controls.Add(Me.cbFTAC1)
        Me.tabFBack.Controls.Add(Me.cbFTACNOB)
        Me.tabFBack.Controls.Add(Me.cbFLead5)
        Me.tabFBack.Controls.Add(Me.cbFLead2)
        Me.tabFBack.Controls.Add(Me.cbFLead4)
        Me.tabFBack.Controls.Add(Me.cbFLead3)
        Me.tabFBack.Controls.Add(Me.cbFLead1)
        Me.tabFBack.Controls.Add(Me.cbFLeadNOB)
        Me.tabFBack.Controls.Add(Me.Label111)
        Me.tabFBack.Controls.Add(Me.tbFRecommendB)
        Me.tabFBack.Controls.Add(Me.tbFRecommendA)
        Me.tabFBack.Controls.Add(Me.tbFIndTraitAvg)
        Me.tabFBack.Controls.Add(Me.Label121)
        Me.tabFBack.Controls.Add(Me.coFCommentsPitch)
        Me.tabFBack.Controls.Add(Me.Label126)
        Me.tabFBack.Controls.Add(Me.Label124)
        Me.tabFBack.Controls.Add(Me.Label132)
        Me.tabFBack.Controls.Add(Me.Label135)
        Me.tabFBack.Controls.Add(Me.Label134)
        Me.tabFBack.Controls.Add(Me.cbFStatementNo)
        Me.tabFBack.Controls.Add(Me.cbFStatementYes)
        Me.tabFBack.Controls.Add(Me.Label143)
        Me.tabFBack.Controls.Add(Me.Label141)
        Me.tabFBack.Controls.Add(Me.Label140)
        Me.tabFBack.Controls.Add(Me.Label139)
        Me.tabFBack.Controls.Add(Me.Label137)
        Me.tabFBack.Controls.Add(Me.Label148)
        Me.tabFBack.Controls.Add(Me.Label155)
        Me.tabFBack.Controls.Add(Me.Label154)
        Me.tabFBack.Controls.Add(Me.Label153)
        Me.tabFBack.Controls.Add(Me.Label151)
        Me.tabFBack.Controls.Add(Me.Label149)
        Me.tabFBack.Controls.Add(Me.tbFComments)
        Me.tabFBack.Controls.Add(Me.cbFPromRecEP)
        Me.tabFBack.Controls.Add(Me.cbFPromRecMP)
        Me.tabFBack.Controls.Add(Me.cbFPromRecProm)
        Me.tabFBack.Controls.Add(Me.cbFPromRecProg)
        Me.tabFBack.Controls.Add(Me.cbFPromRecSP)
        Me.tabFBack.Controls.Add(Me.cbFPromRecNOB)
        Me.tabFBack.Controls.Add(Me.tbFSumGrpAvg)
        Me.tabFBack.Controls.Add(Me.tbFRSAddress)
        Me.tabFBack.Controls.Add(Me.tbFSummaryEP)
        Me.tabFBack.Controls.Add(Me.tbFSummaryMP)
        Me.tabFBack.Controls.Add(Me.tbFSummaryProm)
        Me.tabFBack.Controls.Add(Me.tbFSummaryProg)
        Me.tabFBack.Controls.Add(Me.tbFSummarySP)
        Me.tabFBack.Controls.Add(Me.tbFRSInfo)
        Me.tabFBack.Controls.Add(Me.Label169)
        Me.tabFBack.Controls.Add(Me.Label174)
        Me.tabFBack.Controls.Add(Me.lblBlock41)
        Me.tabFBack.Controls.Add(Me.LineShape76)
        Me.tabFBack.Controls.Add(Me.LineShape75)
        Me.tabFBack.Controls.Add(Me.LineShape74)
        Me.tabFBack.Controls.Add(Me.LineShape73)
        Me.tabFBack.Controls.Add(Me.LineShape72)
        Me.tabFBack.Controls.Add(Me.LineShape71)
        Me.tabFBack.Controls.Add(Me.LineShape70)
        Me.tabFBack.Controls.Add(Me.LineShape69)
        Me.tabFBack.Controls.Add(Me.LineShape68)
        Me.tabFBack.Controls.Add(Me.LineShape67)
        Me.tabFBack.Controls.Add(Me.LineShape66)
        Me.tabFBack.Controls.Add(Me.LineShape65)
        Me.tabFBack.Controls.Add(Me.LineShape64)
        Me.tabFBack.Controls.Add(Me.LineShape63)
        Me.tabFBack.Controls.Add(Me.LineShape62)
        Me.tabFBack.Controls.Add(Me.LineShape61)
        Me.tabFBack.Controls.Add(Me.LineShape60)
        Me.tabFBack.Controls.Add(Me.LineShape59)
        Me.tabFBack.Controls.Add(Me.LineShape58)
        Me.tabFBack.Controls.Add(Me.LineShape57)
        Me.tabFBack.Controls.Add(Me.LineShape56)
        Me.tabFBack.Controls.Add(Me.LineShape53)
        Me.tabFBack.Controls.Add(Me.LineShape51)
        Me.tabFBack.Controls.Add(Me.LineShape50)
        Me.tabFBack.Controls.Add(Me.LineShape49)
        Me.tabFBack.Controls.Add(Me.LineShape48)
        Me.tabFBack.Controls.Add(Me.Label3)
        Me.tabFBack.Controls.Add(Me.TextBox2)
        Me.tabFBack.Controls.Add(Me.coFRSState)
        Me.tabFBack.Controls.Add(Me.Label212)
        Me.tabFBack.Controls.Add(Me.Label222)
        Me.tabFBack.Controls.Add(Me.Label234)
        Me.tabFBack.Controls.Add(Me.Label238)
        Me.tabFBack.Controls.Add(Me.Label239)
        Me.tabFBack.Controls.Add(Me.Label248)
        Me.tabFBack.Controls.Add(Me.Label249)
        Me.tabFBack.Controls.Add(Me.Label257)
        Me.tabFBack.Controls.Add(Me.Label261)
        Me.tabFBack.Controls.Add(Me.Label262)
        Me.tabFBack.Controls.Add(Me.Label270)
        Me.tabFBack.Controls.Add(Me.Label271)
        Me.tabFBack.Controls.Add(Me.mbFRSZipCd)
        Me.tabFBack.Controls.Add(Me.tbFRSCity)
        Me.tabFBack.Controls.Add(Me.tbFRSAddress2)
        Me.tabFBack.Controls.Add(Me.tbFRSAddress1)
        Me.tabFBack.Controls.Add(Me.lblBlock51DSN)
        Me.tabFBack.Controls.Add(Me.mbFRSDSN)
        Me.tabFBack.Controls.Add(Me.lblBlock51Phone)
        Me.tabFBack.Controls.Add(Me.mbFRSPhone)
        Me.tabFBack.Location = New System.Drawing.Point(4, 22)
        Me.tabFBack.Name = "tabFBack"
        Me.tabFBack.Size = New System.Drawing.Size(999, 489)
        Me.tabFBack.TabIndex = 1
        Me.tabFBack.Text = "Back Page"
        '
        'LineShape44
        '
        Me.LineShape44.BackColor = System.Drawing.Color.Black
        Me.LineShape44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape44.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape44.Location = New System.Drawing.Point(0, 81)
        Me.LineShape44.Name = "LineShape44"
        Me.LineShape44.Size = New System.Drawing.Size(960, 4)
        Me.LineShape44.TabIndex = 14
        '
        'tbFRate2
        '
        Me.tbFRate2.BackColor = System.Drawing.SystemColors.Window
        Me.tbFRate2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFRate2.Enabled = False
        Me.tbFRate2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRate2.Location = New System.Drawing.Point(567, 57)
        Me.tbFRate2.MaxLength = 5
        Me.tbFRate2.Name = "tbFRate2"
        Me.tbFRate2.ReadOnly = True
        Me.tbFRate2.Size = New System.Drawing.Size(107, 19)
        Me.tbFRate2.TabIndex = 6
        Me.tbFRate2.TabStop = False
        '
        'tbFDesig2
        '
        Me.tbFDesig2.BackColor = System.Drawing.SystemColors.Window
        Me.tbFDesig2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFDesig2.Enabled = False
        Me.tbFDesig2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFDesig2.Location = New System.Drawing.Point(680, 57)
        Me.tbFDesig2.MaxLength = 12
        Me.tbFDesig2.Name = "tbFDesig2"
        Me.tbFDesig2.ReadOnly = True
        Me.tbFDesig2.Size = New System.Drawing.Size(131, 19)
        Me.tbFDesig2.TabIndex = 9
        Me.tbFDesig2.TabStop = False
        '
        'tbFName2
        '
        Me.tbFName2.BackColor = System.Drawing.SystemColors.Window
        Me.tbFName2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFName2.Enabled = False
        Me.tbFName2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFName2.Location = New System.Drawing.Point(15, 57)
        Me.tbFName2.MaxLength = 27
        Me.tbFName2.Name = "tbFName2"
        Me.tbFName2.ReadOnly = True
        Me.tbFName2.Size = New System.Drawing.Size(468, 19)
        Me.tbFName2.TabIndex = 3
        Me.tbFName2.TabStop = False
        '
        'tbFSSN2
        '
        Me.tbFSSN2.BackColor = System.Drawing.SystemColors.Window
        Me.tbFSSN2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFSSN2.Enabled = False
        Me.tbFSSN2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFSSN2.Location = New System.Drawing.Point(820, 57)
        Me.tbFSSN2.Mask = "000-00-0000"
        Me.tbFSSN2.Name = "tbFSSN2"
        Me.tbFSSN2.ReadOnly = True
        Me.tbFSSN2.Size = New System.Drawing.Size(124, 19)
        Me.tbFSSN2.TabIndex = 12
        Me.tbFSSN2.TabStop = False
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label383.Location = New System.Drawing.Point(817, 40)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(37, 14)
        Me.Label383.TabIndex = 11
        Me.Label383.Text = "4. SSN"
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label405.Location = New System.Drawing.Point(682, 40)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(74, 14)
        Me.Label405.TabIndex = 8
        Me.Label405.Text = "3. Designation"
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label406.Location = New System.Drawing.Point(574, 40)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(67, 14)
        Me.Label406.TabIndex = 5
        Me.Label406.Text = "2. Rank"
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label407.Location = New System.Drawing.Point(3, 40)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(151, 14)
        Me.Label407.TabIndex = 2
        Me.Label407.Text = "1. Name (Last, First MI Suffix)"
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label409.Location = New System.Drawing.Point(2, 7)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(329, 19)
        Me.Label409.TabIndex = 0
        Me.Label409.Text = "Fitness Report && Counseling Record (W2-O6) (con't)"
        '
        'LineShape79
        '
        Me.LineShape79.BackColor = System.Drawing.Color.Black
        Me.LineShape79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape79.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape79.Location = New System.Drawing.Point(958, 35)
        Me.LineShape79.Name = "LineShape79"
        Me.LineShape79.Size = New System.Drawing.Size(2, 1078)
        Me.LineShape79.TabIndex = 13
        '
        'LineShape47
        '
        Me.LineShape47.BackColor = System.Drawing.Color.Black
        Me.LineShape47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape47.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape47.Location = New System.Drawing.Point(812, 35)
        Me.LineShape47.Name = "LineShape47"
        Me.LineShape47.Size = New System.Drawing.Size(2, 47)
        Me.LineShape47.TabIndex = 10
        '
        'LineShape46
        '
        Me.LineShape46.BackColor = System.Drawing.Color.Black
        Me.LineShape46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape46.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape46.Location = New System.Drawing.Point(675, 35)
        Me.LineShape46.Name = "LineShape46"
        Me.LineShape46.Size = New System.Drawing.Size(2, 47)
        Me.LineShape46.TabIndex = 7
        '
        'LineShape45
        '
        Me.LineShape45.BackColor = System.Drawing.Color.Black
        Me.LineShape45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape45.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape45.Location = New System.Drawing.Point(563, 35)
        Me.LineShape45.Name = "LineShape45"
        Me.LineShape45.Size = New System.Drawing.Size(2, 47)
        Me.LineShape45.TabIndex = 4
        '
        'LineShape43
        '
        Me.LineShape43.BackColor = System.Drawing.Color.Black
        Me.LineShape43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape43.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape43.Location = New System.Drawing.Point(0, 35)
        Me.LineShape43.Name = "LineShape43"
        Me.LineShape43.Size = New System.Drawing.Size(960, 2)
        Me.LineShape43.TabIndex = 1
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label278.Location = New System.Drawing.Point(646, 871)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(114, 14)
        Me.Label278.TabIndex = 84
        Me.Label278.Text = "Summary Group Average:"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label287.Location = New System.Drawing.Point(657, 1088)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(24, 14)
        Me.Label287.TabIndex = 113
        Me.Label287.Text = "DSN:"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(5, 20)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(0, 13)
        Me.Label291.TabIndex = 120
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(5, 20)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(0, 13)
        Me.Label292.TabIndex = 121
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(5, 20)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(0, 13)
        Me.Label313.TabIndex = 122
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(5, 20)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(0, 13)
        Me.Label314.TabIndex = 123
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(5, 20)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(0, 13)
        Me.Label320.TabIndex = 124
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(5, 20)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(0, 13)
        Me.Label329.TabIndex = 125
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(5, 20)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(0, 13)
        Me.Label338.TabIndex = 126
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(5, 20)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(0, 13)
        Me.Label344.TabIndex = 127
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(5, 20)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(0, 13)
        Me.Label346.TabIndex = 128
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(5, 20)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(0, 13)
        Me.Label349.TabIndex = 129
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(5, 20)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(0, 13)
        Me.Label354.TabIndex = 130
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(5, 20)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(0, 13)
        Me.Label356.TabIndex = 131
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(5, 20)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(0, 13)
        Me.Label360.TabIndex = 132
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label14.Location = New System.Drawing.Point(657, 1063)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 16)
        Me.Label14.TabIndex = 110
        Me.Label14.Text = "Phone:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 1091)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 14)
        Me.Label16.TabIndex = 101
        Me.Label16.Text = "Signature"
        '
        'cbFTAC5
        '
        Me.cbFTAC5.AutoSize = True
        Me.cbFTAC5.Location = New System.Drawing.Point(882, 209)
        Me.cbFTAC5.Name = "cbFTAC5"
        Me.cbFTAC5.Size = New System.Drawing.Size(15, 14)
        Me.cbFTAC5.TabIndex = 44
        Me.cbFTAC5.UseVisualStyleBackColor = True
        '
        'cbFTAC2
        '
        Me.cbFTAC2.AutoSize = True
        Me.cbFTAC2.Location = New System.Drawing.Point(467, 209)
        Me.cbFTAC2.Name = "cbFTAC2"
        Me.cbFTAC2.Size = New System.Drawing.Size(15, 14)
        Me.cbFTAC2.TabIndex = 41
        Me.cbFTAC2.UseVisualStyleBackColor = True
        '
        'cbFTAC4
        '
        Me.cbFTAC4.AutoSize = True
        Me.cbFTAC4.Location = New System.Drawing.Point(743, 209)
        Me.cbFTAC4.Name = "cbFTAC4"
        Me.cbFTAC4.Size = New System.Drawing.Size(15, 14)
        Me.cbFTAC4.TabIndex = 43
        Me.cbFTAC4.UseVisualStyleBackColor = True
        '
        'cbFTAC3
        '
        Me.cbFTAC3.AutoSize = True
        Me.cbFTAC3.Location = New System.Drawing.Point(605, 209)
        Me.cbFTAC3.Name = "cbFTAC3"
        Me.cbFTAC3.Size = New System.Drawing.Size(15, 14)
        Me.cbFTAC3.TabIndex = 42
        Me.cbFTAC3.UseVisualStyleBackColor = True
        '
        'cbFTAC1
        '
        Me.cbFTAC1.AutoSize = True
        Me.cbFTAC1.Location = New System.Drawing.Point(329, 209)
        Me.cbFTAC1.Name = "cbFTAC1"
        Me.cbFTAC1.Size = New System.Drawing.Size(15, 14)
        Me.cbFTAC1.TabIndex = 40
        Me.cbFTAC1.UseVisualStyleBackColor = True
        '
        'cbFTACNOB
        '
        Me.cbFTACNOB.AutoSize = True
        Me.cbFTACNOB.Location = New System.Drawing.Point(230, 209)
        Me.cbFTACNOB.Name = "cbFTACNOB"
        Me.cbFTACNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFTACNOB.TabIndex = 39
        Me.cbFTACNOB.UseVisualStyleBackColor = True
        '
        'cbFLead5
        '
        Me.cbFLead5.AutoSize = True
        Me.cbFLead5.Location = New System.Drawing.Point(882, 147)
        Me.cbFLead5.Name = "cbFLead5"
        Me.cbFLead5.Size = New System.Drawing.Size(15, 14)
        Me.cbFLead5.TabIndex = 35
        Me.cbFLead5.UseVisualStyleBackColor = True
        '
        'cbFLead2
        '
        Me.cbFLead2.AutoSize = True
        Me.cbFLead2.Location = New System.Drawing.Point(467, 147)
        Me.cbFLead2.Name = "cbFLead2"
        Me.cbFLead2.Size = New System.Drawing.Size(15, 14)
        Me.cbFLead2.TabIndex = 32
        Me.cbFLead2.UseVisualStyleBackColor = True
        '
        'cbFLead4
        '
        Me.cbFLead4.AutoSize = True
        Me.cbFLead4.Location = New System.Drawing.Point(743, 147)
        Me.cbFLead4.Name = "cbFLead4"
        Me.cbFLead4.Size = New System.Drawing.Size(15, 14)
        Me.cbFLead4.TabIndex = 34
        Me.cbFLead4.UseVisualStyleBackColor = True
        '
        'cbFLead3
        '
        Me.cbFLead3.AutoSize = True
        Me.cbFLead3.Location = New System.Drawing.Point(605, 147)
        Me.cbFLead3.Name = "cbFLead3"
        Me.cbFLead3.Size = New System.Drawing.Size(15, 14)
        Me.cbFLead3.TabIndex = 33
        Me.cbFLead3.UseVisualStyleBackColor = True
        '
        'cbFLead1
        '
        Me.cbFLead1.AutoSize = True
        Me.cbFLead1.Location = New System.Drawing.Point(329, 147)
        Me.cbFLead1.Name = "cbFLead1"
        Me.cbFLead1.Size = New System.Drawing.Size(15, 14)
        Me.cbFLead1.TabIndex = 31
        Me.cbFLead1.UseVisualStyleBackColor = True
        '
        'cbFLeadNOB
        '
        Me.cbFLeadNOB.AutoSize = True
        Me.cbFLeadNOB.Location = New System.Drawing.Point(230, 147)
        Me.cbFLeadNOB.Name = "cbFLeadNOB"
        Me.cbFLeadNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFLeadNOB.TabIndex = 30
        Me.cbFLeadNOB.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(5, 1121)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(179, 13)
        Me.Label111.TabIndex = 118
        Me.Label111.Text = "NAVPERS 1610/2 (REV 05-2025)"
        '
        'tbFRecommendB
        '
        Me.tbFRecommendB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRecommendB.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRecommendB.Location = New System.Drawing.Point(240, 283)
        Me.tbFRecommendB.MaxLength = 20
        Me.tbFRecommendB.Multiline = True
        Me.tbFRecommendB.Name = "tbFRecommendB"
        Me.tbFRecommendB.Size = New System.Drawing.Size(212, 44)
        Me.tbFRecommendB.TabIndex = 54
        '
        'tbFRecommendA
        '
        Me.tbFRecommendA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRecommendA.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRecommendA.Location = New System.Drawing.Point(10, 283)
        Me.tbFRecommendA.MaxLength = 20
        Me.tbFRecommendA.Multiline = True
        Me.tbFRecommendA.Name = "tbFRecommendA"
        Me.tbFRecommendA.Size = New System.Drawing.Size(212, 44)
        Me.tbFRecommendA.TabIndex = 53
        '
        'tbFIndTraitAvg
        '
        Me.tbFIndTraitAvg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFIndTraitAvg.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbFIndTraitAvg.Location = New System.Drawing.Point(780, 835)
        Me.tbFIndTraitAvg.Name = "tbFIndTraitAvg"
        Me.tbFIndTraitAvg.Size = New System.Drawing.Size(55, 26)
        Me.tbFIndTraitAvg.TabIndex = 83
        Me.tbFIndTraitAvg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(3, 335)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(878, 14)
        Me.Label121.TabIndex = 56
        Me.Label121.Text = "41. COMMENTS ON PERFORMANCE: * All 1.0 marks, three 2.0 marks, and 2.0 marks in Block 34 must be specifically substantiated in comments. Comments must be verifiable." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Font must be 10 or 12 pitch (10 or 12 point) only. Use upper and lower case."
        '
        'coFCommentsPitch
        '
        Me.coFCommentsPitch.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coFCommentsPitch.FormattingEnabled = True
        Me.coFCommentsPitch.Location = New System.Drawing.Point(8, 367)
        Me.coFCommentsPitch.MaxLength = 8
        Me.coFCommentsPitch.Name = "coFCommentsPitch"
        Me.coFCommentsPitch.Size = New System.Drawing.Size(117, 26)
        Me.coFCommentsPitch.TabIndex = 57
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(4, 841)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(73, 14)
        Me.Label126.TabIndex = 68
        Me.Label126.Text = "42. INDIVIDUAL"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label124.Location = New System.Drawing.Point(150, 796)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(210, 15)
        Me.Label124.TabIndex = 61
        Me.Label124.Text = "PROMOTION RECOMMENDATION"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(4, 908)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(239, 42)
        Me.Label132.TabIndex = 87
        Me.Label132.Text = "46. Signature of individual evaluated. ""I have seen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this report, been apprised of my performance, and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "understand my right to make a statement."""
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(380, 908)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(79, 42)
        Me.Label135.TabIndex = 91
        Me.Label135.Text = "I do not intend " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to submit a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "statement."
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(266, 908)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(59, 42)
        Me.Label134.TabIndex = 89
        Me.Label134.Text = "I intend to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "submit a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "statement."
        '
        'cbFStatementNo
        '
        Me.cbFStatementNo.AutoSize = True
        Me.cbFStatementNo.Location = New System.Drawing.Point(467, 927)
        Me.cbFStatementNo.Name = "cbFStatementNo"
        Me.cbFStatementNo.Size = New System.Drawing.Size(15, 14)
        Me.cbFStatementNo.TabIndex = 92
        Me.cbFStatementNo.UseVisualStyleBackColor = True
        '
        'cbFStatementYes
        '
        Me.cbFStatementYes.AutoSize = True
        Me.cbFStatementYes.Location = New System.Drawing.Point(344, 927)
        Me.cbFStatementYes.Name = "cbFStatementYes"
        Me.cbFStatementYes.Size = New System.Drawing.Size(15, 14)
        Me.cbFStatementYes.TabIndex = 90
        Me.cbFStatementYes.UseVisualStyleBackColor = True
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(547, 819)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(76, 14)
        Me.Label143.TabIndex = 67
        Me.Label143.Text = "Early Promote"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(458, 819)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(74, 14)
        Me.Label141.TabIndex = 66
        Me.Label141.Text = "Must Promote"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(380, 819)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(61, 14)
        Me.Label140.TabIndex = 65
        Me.Label140.Text = "Promotable"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(295, 819)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(60, 14)
        Me.Label139.TabIndex = 64
        Me.Label139.Text = "Progressing"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(181, 819)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(102, 14)
        Me.Label137.TabIndex = 63
        Me.Label137.Text = "Significant Problems"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(657, 969)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(234, 14)
        Me.Label148.TabIndex = 104
        Me.Label148.Text = "44. Reporting Senior Address"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(500, 1091)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(32, 14)
        Me.Label155.TabIndex = 102
        Me.Label155.Text = "Date:"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(502, 997)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(32, 14)
        Me.Label154.TabIndex = 96
        Me.Label154.Text = "Date:"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(4, 1020)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(484, 14)
        Me.Label153.TabIndex = 98
        Me.Label153.Text = "47. Typed name, grade, command, UIC and signature of Regular Reporting Senior on Concurrent Report"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(4, 968)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(161, 14)
        Me.Label151.TabIndex = 95
        Me.Label151.Text = "45. Signature of Reporting Senior"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(824, 936)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(32, 14)
        Me.Label149.TabIndex = 93
        Me.Label149.Text = "Date:"
        '
        'tbFComments
        '
        Me.tbFComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFComments.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFComments.Location = New System.Drawing.Point(8, 397)
        Me.tbFComments.Multiline = True
        Me.tbFComments.Name = "tbFComments"
        Me.tbFComments.Size = New System.Drawing.Size(925, 330)
        Me.tbFComments.TabIndex = 59
        '
        'cbFPromRecEP
        '
        Me.cbFPromRecEP.AutoSize = True
        Me.cbFPromRecEP.Location = New System.Drawing.Point(577, 841)
        Me.cbFPromRecEP.Name = "cbFPromRecEP"
        Me.cbFPromRecEP.Size = New System.Drawing.Size(15, 14)
        Me.cbFPromRecEP.TabIndex = 74
        Me.cbFPromRecEP.UseVisualStyleBackColor = True
        '
        'cbFPromRecMP
        '
        Me.cbFPromRecMP.AutoSize = True
        Me.cbFPromRecMP.Location = New System.Drawing.Point(485, 841)
        Me.cbFPromRecMP.Name = "cbFPromRecMP"
        Me.cbFPromRecMP.Size = New System.Drawing.Size(15, 14)
        Me.cbFPromRecMP.TabIndex = 73
        Me.cbFPromRecMP.UseVisualStyleBackColor = True
        '
        'cbFPromRecProm
        '
        Me.cbFPromRecProm.AutoSize = True
        Me.cbFPromRecProm.Location = New System.Drawing.Point(400, 841)
        Me.cbFPromRecProm.Name = "cbFPromRecProm"
        Me.cbFPromRecProm.Size = New System.Drawing.Size(15, 14)
        Me.cbFPromRecProm.TabIndex = 72
        Me.cbFPromRecProm.UseVisualStyleBackColor = True
        '
        'cbFPromRecProg
        '
        Me.cbFPromRecProg.AutoSize = True
        Me.cbFPromRecProg.Location = New System.Drawing.Point(318, 841)
        Me.cbFPromRecProg.Name = "cbFPromRecProg"
        Me.cbFPromRecProg.Size = New System.Drawing.Size(15, 14)
        Me.cbFPromRecProg.TabIndex = 71
        Me.cbFPromRecProg.UseVisualStyleBackColor = True
        '
        'cbFPromRecSP
        '
        Me.cbFPromRecSP.AutoSize = True
        Me.cbFPromRecSP.Location = New System.Drawing.Point(219, 841)
        Me.cbFPromRecSP.Name = "cbFPromRecSP"
        Me.cbFPromRecSP.Size = New System.Drawing.Size(15, 14)
        Me.cbFPromRecSP.TabIndex = 70
        Me.cbFPromRecSP.UseVisualStyleBackColor = True
        '
        'cbFPromRecNOB
        '
        Me.cbFPromRecNOB.AutoSize = True
        Me.cbFPromRecNOB.Location = New System.Drawing.Point(137, 841)
        Me.cbFPromRecNOB.Name = "cbFPromRecNOB"
        Me.cbFPromRecNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbFPromRecNOB.TabIndex = 69
        Me.cbFPromRecNOB.UseVisualStyleBackColor = True
        '
        'tbFSumGrpAvg
        '
        Me.tbFSumGrpAvg.BackColor = System.Drawing.SystemColors.Window
        Me.tbFSumGrpAvg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFSumGrpAvg.Enabled = False
        Me.tbFSumGrpAvg.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbFSumGrpAvg.Location = New System.Drawing.Point(780, 865)
        Me.tbFSumGrpAvg.Name = "tbFSumGrpAvg"
        Me.tbFSumGrpAvg.ReadOnly = True
        Me.tbFSumGrpAvg.Size = New System.Drawing.Size(65, 26)
        Me.tbFSumGrpAvg.TabIndex = 85
        Me.tbFSumGrpAvg.TabStop = False
        Me.tbFSumGrpAvg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFRSAddress
        '
        Me.tbFRSAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFRSAddress.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbFRSAddress.Location = New System.Drawing.Point(752, 969)
        Me.tbFRSAddress.Multiline = True
        Me.tbFRSAddress.Name = "tbFRSAddress"
        Me.tbFRSAddress.Size = New System.Drawing.Size(194, 133)
        Me.tbFRSAddress.TabIndex = 116
        Me.tbFRSAddress.TabStop = False
        Me.tbFRSAddress.Visible = False
        '
        'tbFSummaryEP
        '
        Me.tbFSummaryEP.BackColor = System.Drawing.SystemColors.Window
        Me.tbFSummaryEP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFSummaryEP.Enabled = False
        Me.tbFSummaryEP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFSummaryEP.Location = New System.Drawing.Point(564, 865)
        Me.tbFSummaryEP.MaxLength = 3
        Me.tbFSummaryEP.Name = "tbFSummaryEP"
        Me.tbFSummaryEP.ReadOnly = True
        Me.tbFSummaryEP.Size = New System.Drawing.Size(40, 26)
        Me.tbFSummaryEP.TabIndex = 80
        Me.tbFSummaryEP.TabStop = False
        Me.tbFSummaryEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFSummaryMP
        '
        Me.tbFSummaryMP.BackColor = System.Drawing.SystemColors.Window
        Me.tbFSummaryMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFSummaryMP.Enabled = False
        Me.tbFSummaryMP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFSummaryMP.Location = New System.Drawing.Point(472, 865)
        Me.tbFSummaryMP.MaxLength = 3
        Me.tbFSummaryMP.Multiline = True
        Me.tbFSummaryMP.Name = "tbFSummaryMP"
        Me.tbFSummaryMP.ReadOnly = True
        Me.tbFSummaryMP.Size = New System.Drawing.Size(40, 26)
        Me.tbFSummaryMP.TabIndex = 79
        Me.tbFSummaryMP.TabStop = False
        Me.tbFSummaryMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFSummaryProm
        '
        Me.tbFSummaryProm.BackColor = System.Drawing.SystemColors.Window
        Me.tbFSummaryProm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFSummaryProm.Enabled = False
        Me.tbFSummaryProm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFSummaryProm.Location = New System.Drawing.Point(387, 865)
        Me.tbFSummaryProm.MaxLength = 3
        Me.tbFSummaryProm.Name = "tbFSummaryProm"
        Me.tbFSummaryProm.ReadOnly = True
        Me.tbFSummaryProm.Size = New System.Drawing.Size(40, 26)
        Me.tbFSummaryProm.TabIndex = 78
        Me.tbFSummaryProm.TabStop = False
        Me.tbFSummaryProm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFSummaryProg
        '
        Me.tbFSummaryProg.BackColor = System.Drawing.SystemColors.Window
        Me.tbFSummaryProg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFSummaryProg.Enabled = False
        Me.tbFSummaryProg.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFSummaryProg.Location = New System.Drawing.Point(305, 865)
        Me.tbFSummaryProg.MaxLength = 3
        Me.tbFSummaryProg.Name = "tbFSummaryProg"
        Me.tbFSummaryProg.ReadOnly = True
        Me.tbFSummaryProg.Size = New System.Drawing.Size(40, 26)
        Me.tbFSummaryProg.TabIndex = 77
        Me.tbFSummaryProg.TabStop = False
        Me.tbFSummaryProg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFSummarySP
        '
        Me.tbFSummarySP.BackColor = System.Drawing.SystemColors.Window
        Me.tbFSummarySP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFSummarySP.Enabled = False
        Me.tbFSummarySP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFSummarySP.Location = New System.Drawing.Point(206, 865)
        Me.tbFSummarySP.MaxLength = 3
        Me.tbFSummarySP.Name = "tbFSummarySP"
        Me.tbFSummarySP.ReadOnly = True
        Me.tbFSummarySP.Size = New System.Drawing.Size(40, 26)
        Me.tbFSummarySP.TabIndex = 76
        Me.tbFSummarySP.TabStop = False
        Me.tbFSummarySP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbFRSInfo
        '
        Me.tbFRSInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSInfo.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFRSInfo.Location = New System.Drawing.Point(3, 1037)
        Me.tbFRSInfo.MaxLength = 80
        Me.tbFRSInfo.Multiline = True
        Me.tbFRSInfo.Name = "tbFRSInfo"
        Me.tbFRSInfo.Size = New System.Drawing.Size(640, 44)
        Me.tbFRSInfo.TabIndex = 99
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label169.Location = New System.Drawing.Point(23, 97)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(123, 15)
        Me.Label169.TabIndex = 20
        Me.Label169.Text = "PERFORMANCE TRAITS"
        '
        'Label174
        '
        Me.Label174.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label174.Location = New System.Drawing.Point(209, 89)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(56, 28)
        Me.Label174.TabIndex = 21
        Me.Label174.Text = "NOB"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBlock41
        '
        Me.lblBlock41.AutoSize = True
        Me.lblBlock41.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock41.ForeColor = System.Drawing.Color.Red
        Me.lblBlock41.Location = New System.Drawing.Point(140, 371)
        Me.lblBlock41.Name = "lblBlock41"
        Me.lblBlock41.Size = New System.Drawing.Size(370, 14)
        Me.lblBlock41.TabIndex = 58
        Me.lblBlock41.Text = "You are over the 18 Line limit for Block 41. Text over 18 lines will be truncated."
        Me.lblBlock41.Visible = False
        '
        'LineShape76
        '
        Me.LineShape76.BackColor = System.Drawing.Color.Black
        Me.LineShape76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape76.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape76.Location = New System.Drawing.Point(0, 81)
        Me.LineShape76.Name = "LineShape76"
        Me.LineShape76.Size = New System.Drawing.Size(960, 4)
        Me.LineShape76.TabIndex = 139
        '
        'LineShape75
        '
        Me.LineShape75.BackColor = System.Drawing.Color.Black
        Me.LineShape75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape75.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape75.Location = New System.Drawing.Point(0, 81)
        Me.LineShape75.Name = "LineShape75"
        Me.LineShape75.Size = New System.Drawing.Size(960, 4)
        Me.LineShape75.TabIndex = 138
        '
        'LineShape74
        '
        Me.LineShape74.BackColor = System.Drawing.Color.Black
        Me.LineShape74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape74.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape74.Location = New System.Drawing.Point(0, 81)
        Me.LineShape74.Name = "LineShape74"
        Me.LineShape74.Size = New System.Drawing.Size(960, 4)
        Me.LineShape74.TabIndex = 137
        '
        'LineShape73
        '
        Me.LineShape73.BackColor = System.Drawing.Color.Black
        Me.LineShape73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape73.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape73.Location = New System.Drawing.Point(0, 81)
        Me.LineShape73.Name = "LineShape73"
        Me.LineShape73.Size = New System.Drawing.Size(960, 4)
        Me.LineShape73.TabIndex = 136
        '
        'LineShape72
        '
        Me.LineShape72.BackColor = System.Drawing.Color.Black
        Me.LineShape72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape72.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape72.Location = New System.Drawing.Point(0, 81)
        Me.LineShape72.Name = "LineShape72"
        Me.LineShape72.Size = New System.Drawing.Size(960, 4)
        Me.LineShape72.TabIndex = 135
        '
        'LineShape71
        '
        Me.LineShape71.BackColor = System.Drawing.Color.Black
        Me.LineShape71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape71.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape71.Location = New System.Drawing.Point(0, 81)
        Me.LineShape71.Name = "LineShape71"
        Me.LineShape71.Size = New System.Drawing.Size(960, 4)
        Me.LineShape71.TabIndex = 134
        '
        'LineShape70
        '
        Me.LineShape70.BackColor = System.Drawing.Color.Black
        Me.LineShape70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape70.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape70.Location = New System.Drawing.Point(0, 81)
        Me.LineShape70.Name = "LineShape70"
        Me.LineShape70.Size = New System.Drawing.Size(960, 4)
        Me.LineShape70.TabIndex = 133
        '
        'LineShape69
        '
        Me.LineShape69.BackColor = System.Drawing.Color.Black
        Me.LineShape69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape69.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape69.Location = New System.Drawing.Point(0, 1113)
        Me.LineShape69.Name = "LineShape69"
        Me.LineShape69.Size = New System.Drawing.Size(960, 4)
        Me.LineShape69.TabIndex = 117
        '
        'LineShape68
        '
        Me.LineShape68.BackColor = System.Drawing.Color.Black
        Me.LineShape68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape68.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape68.Location = New System.Drawing.Point(653, 963)
        Me.LineShape68.Name = "LineShape68"
        Me.LineShape68.Size = New System.Drawing.Size(2, 150)
        Me.LineShape68.TabIndex = 103
        '
        'LineShape67
        '
        Me.LineShape67.BackColor = System.Drawing.Color.Black
        Me.LineShape67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape67.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape67.Location = New System.Drawing.Point(1, 1084)
        Me.LineShape67.Name = "LineShape67"
        Me.LineShape67.Size = New System.Drawing.Size(652, 2)
        Me.LineShape67.TabIndex = 100
        '
        'LineShape66
        '
        Me.LineShape66.BackColor = System.Drawing.Color.Black
        Me.LineShape66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape66.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape66.Location = New System.Drawing.Point(1, 1014)
        Me.LineShape66.Name = "LineShape66"
        Me.LineShape66.Size = New System.Drawing.Size(652, 2)
        Me.LineShape66.TabIndex = 97
        '
        'LineShape65
        '
        Me.LineShape65.BackColor = System.Drawing.Color.Black
        Me.LineShape65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape65.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape65.Location = New System.Drawing.Point(0, 961)
        Me.LineShape65.Name = "LineShape65"
        Me.LineShape65.Size = New System.Drawing.Size(960, 2)
        Me.LineShape65.TabIndex = 94
        '
        'LineShape64
        '
        Me.LineShape64.BackColor = System.Drawing.Color.Black
        Me.LineShape64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape64.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape64.Location = New System.Drawing.Point(253, 899)
        Me.LineShape64.Name = "LineShape64"
        Me.LineShape64.Size = New System.Drawing.Size(2, 62)
        Me.LineShape64.TabIndex = 88
        '
        'LineShape63
        '
        Me.LineShape63.BackColor = System.Drawing.Color.Black
        Me.LineShape63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape63.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape63.Location = New System.Drawing.Point(0, 897)
        Me.LineShape63.Name = "LineShape63"
        Me.LineShape63.Size = New System.Drawing.Size(960, 2)
        Me.LineShape63.TabIndex = 86
        '
        'LineShape62
        '
        Me.LineShape62.BackColor = System.Drawing.Color.Black
        Me.LineShape62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape62.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape62.Location = New System.Drawing.Point(640, 791)
        Me.LineShape62.Name = "LineShape62"
        Me.LineShape62.Size = New System.Drawing.Size(2, 106)
        Me.LineShape62.TabIndex = 81
        '
        'LineShape61
        '
        Me.LineShape61.BackColor = System.Drawing.Color.Black
        Me.LineShape61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape61.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape61.Location = New System.Drawing.Point(0, 791)
        Me.LineShape61.Name = "LineShape61"
        Me.LineShape61.Size = New System.Drawing.Size(960, 2)
        Me.LineShape61.TabIndex = 60
        '
        'LineShape60
        '
        Me.LineShape60.BackColor = System.Drawing.Color.Black
        Me.LineShape60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape60.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape60.Location = New System.Drawing.Point(0, 331)
        Me.LineShape60.Name = "LineShape60"
        Me.LineShape60.Size = New System.Drawing.Size(960, 2)
        Me.LineShape60.TabIndex = 55
        '
        'LineShape59
        '
        Me.LineShape59.BackColor = System.Drawing.Color.Black
        Me.LineShape59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape59.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape59.Location = New System.Drawing.Point(819, 85)
        Me.LineShape59.Name = "LineShape59"
        Me.LineShape59.Size = New System.Drawing.Size(2, 162)
        Me.LineShape59.TabIndex = 51
        '
        'LineShape58
        '
        Me.LineShape58.BackColor = System.Drawing.Color.Black
        Me.LineShape58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape58.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape58.Location = New System.Drawing.Point(681, 85)
        Me.LineShape58.Name = "LineShape58"
        Me.LineShape58.Size = New System.Drawing.Size(2, 162)
        Me.LineShape58.TabIndex = 50
        '
        'LineShape57
        '
        Me.LineShape57.BackColor = System.Drawing.Color.Black
        Me.LineShape57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape57.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape57.Location = New System.Drawing.Point(543, 85)
        Me.LineShape57.Name = "LineShape57"
        Me.LineShape57.Size = New System.Drawing.Size(2, 162)
        Me.LineShape57.TabIndex = 49
        '
        'LineShape56
        '
        Me.LineShape56.BackColor = System.Drawing.Color.Black
        Me.LineShape56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape56.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape56.Location = New System.Drawing.Point(405, 85)
        Me.LineShape56.Name = "LineShape56"
        Me.LineShape56.Size = New System.Drawing.Size(2, 162)
        Me.LineShape56.TabIndex = 48
        '
        'LineShape53
        '
        Me.LineShape53.BackColor = System.Drawing.Color.Black
        Me.LineShape53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape53.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape53.Location = New System.Drawing.Point(267, 85)
        Me.LineShape53.Name = "LineShape53"
        Me.LineShape53.Size = New System.Drawing.Size(2, 162)
        Me.LineShape53.TabIndex = 47
        '
        'LineShape51
        '
        Me.LineShape51.BackColor = System.Drawing.Color.Black
        Me.LineShape51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape51.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape51.Location = New System.Drawing.Point(207, 85)
        Me.LineShape51.Name = "LineShape51"
        Me.LineShape51.Size = New System.Drawing.Size(2, 162)
        Me.LineShape51.TabIndex = 46
        '
        'LineShape50
        '
        Me.LineShape50.BackColor = System.Drawing.Color.Black
        Me.LineShape50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape50.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape50.Location = New System.Drawing.Point(0, 245)
        Me.LineShape50.Name = "LineShape50"
        Me.LineShape50.Size = New System.Drawing.Size(960, 2)
        Me.LineShape50.TabIndex = 45
        '
        'LineShape49
        '
        Me.LineShape49.BackColor = System.Drawing.Color.Black
        Me.LineShape49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape49.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape49.Location = New System.Drawing.Point(0, 183)
        Me.LineShape49.Name = "LineShape49"
        Me.LineShape49.Size = New System.Drawing.Size(960, 2)
        Me.LineShape49.TabIndex = 36
        '
        'LineShape48
        '
        Me.LineShape48.BackColor = System.Drawing.Color.Black
        Me.LineShape48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape48.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape48.Location = New System.Drawing.Point(0, 121)
        Me.LineShape48.Name = "LineShape48"
        Me.LineShape48.Size = New System.Drawing.Size(960, 2)
        Me.LineShape48.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 871)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 14)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "43. SUMMARY"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox2.Location = New System.Drawing.Point(318, 1121)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(269, 13)
        Me.TextBox2.TabIndex = 119
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "CUI When Filled In - Previous Editions are Obsolete"
        '
        'coFRSState
        '
        Me.coFRSState.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.coFRSState.Location = New System.Drawing.Point(813, 1033)
        Me.coFRSState.MaxLength = 2
        Me.coFRSState.Name = "coFRSState"
        Me.coFRSState.Size = New System.Drawing.Size(49, 23)
        Me.coFRSState.TabIndex = 108
        '
        'Label212
        '
        Me.Label212.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label212.Location = New System.Drawing.Point(269, 89)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(134, 28)
        Me.Label212.TabIndex = 22
        Me.Label212.Text = "1.0*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Below Standards"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label222
        '
        Me.Label222.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label222.Location = New System.Drawing.Point(407, 89)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(134, 28)
        Me.Label222.TabIndex = 23
        Me.Label222.Text = "2.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Progressing"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label234
        '
        Me.Label234.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label234.Location = New System.Drawing.Point(545, 89)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(134, 28)
        Me.Label234.TabIndex = 24
        Me.Label234.Text = "3.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Meets Standards"
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label238
        '
        Me.Label238.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label238.Location = New System.Drawing.Point(683, 89)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(134, 28)
        Me.Label238.TabIndex = 25
        Me.Label238.Text = "4.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Above Standards"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label239
        '
        Me.Label239.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label239.Location = New System.Drawing.Point(821, 89)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(136, 28)
        Me.Label239.TabIndex = 26
        Me.Label239.Text = "5.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Greatly Exceeds Standards"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label248
        '
        Me.Label248.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label248.Location = New System.Drawing.Point(5, 127)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(198, 28)
        Me.Label248.TabIndex = 28
        Me.Label248.Text = "38. LEADERSHIP:"
        '
        'Label249
        '
        Me.Label249.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label249.Location = New System.Drawing.Point(5, 155)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(198, 26)
        Me.Label249.TabIndex = 29
        Me.Label249.Text = "Organizing, motivating and developing others to accomplish goals"
        '
        'Label257
        '
        Me.Label257.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label257.Location = New System.Drawing.Point(5, 189)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(198, 28)
        Me.Label257.TabIndex = 37
        Me.Label257.Text = "39. TACTICAL PERFORMANCE:"
        '
        'Label261
        '
        Me.Label261.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label261.Location = New System.Drawing.Point(5, 217)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(198, 26)
        Me.Label261.TabIndex = 38
        Me.Label261.Text = "(Warfare qualified officers only) Basic and tactical employment of weapons systems"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label262.Location = New System.Drawing.Point(4, 251)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(714, 28)
        Me.Label262.TabIndex = 52
        Me.Label262.Text = "40. I recommend screening this individual for next career milestone(s) as follows: (maximum of two)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recommendations may be for competitive schools or duty assignments such as: SCP, Dept Head, XO, OIC, CO, Major Command, War College, PG School"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label270.Location = New System.Drawing.Point(134, 819)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(19, 14)
        Me.Label270.TabIndex = 62
        Me.Label270.Text = "NOB"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label271.Location = New System.Drawing.Point(646, 841)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(109, 14)
        Me.Label271.TabIndex = 82
        Me.Label271.Text = "Member Trait Average:"
        '
        'mbFRSZipCd
        '
        Me.mbFRSZipCd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbFRSZipCd.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbFRSZipCd.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbFRSZipCd.Location = New System.Drawing.Point(868, 1033)
        Me.mbFRSZipCd.Mask = "00000-9999"
        Me.mbFRSZipCd.Name = "mbFRSZipCd"
        Me.mbFRSZipCd.Size = New System.Drawing.Size(85, 23)
        Me.mbFRSZipCd.TabIndex = 109
        Me.mbFRSZipCd.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbFRSCity
        '
        Me.tbFRSCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSCity.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbFRSCity.Location = New System.Drawing.Point(657, 1033)
        Me.tbFRSCity.MaxLength = 15
        Me.tbFRSCity.Name = "tbFRSCity"
        Me.tbFRSCity.Size = New System.Drawing.Size(150, 23)
        Me.tbFRSCity.TabIndex = 107
        '
        'tbFRSAddress2
        '
        Me.tbFRSAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSAddress2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbFRSAddress2.Location = New System.Drawing.Point(657, 1009)
        Me.tbFRSAddress2.MaxLength = 30
        Me.tbFRSAddress2.Name = "tbFRSAddress2"
        Me.tbFRSAddress2.Size = New System.Drawing.Size(300, 23)
        Me.tbFRSAddress2.TabIndex = 106
        '
        'tbFRSAddress1
        '
        Me.tbFRSAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFRSAddress1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbFRSAddress1.Location = New System.Drawing.Point(657, 985)
        Me.tbFRSAddress1.MaxLength = 30
        Me.tbFRSAddress1.Name = "tbFRSAddress1"
        Me.tbFRSAddress1.Size = New System.Drawing.Size(300, 23)
        Me.tbFRSAddress1.TabIndex = 105
        '
        'lblBlock51DSN
        '
        Me.lblBlock51DSN.AutoSize = True
        Me.lblBlock51DSN.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock51DSN.ForeColor = System.Drawing.Color.Red
        Me.lblBlock51DSN.Location = New System.Drawing.Point(820, 1088)
        Me.lblBlock51DSN.Name = "lblBlock51DSN"
        Me.lblBlock51DSN.Size = New System.Drawing.Size(63, 14)
        Me.lblBlock51DSN.TabIndex = 115
        Me.lblBlock51DSN.Text = "Invalid DSN"
        Me.lblBlock51DSN.Visible = False
        '
        'mbFRSDSN
        '
        Me.mbFRSDSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbFRSDSN.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbFRSDSN.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbFRSDSN.Location = New System.Drawing.Point(714, 1082)
        Me.mbFRSDSN.Mask = "000-0000"
        Me.mbFRSDSN.Name = "mbFRSDSN"
        Me.mbFRSDSN.Size = New System.Drawing.Size(62, 23)
        Me.mbFRSDSN.TabIndex = 114
        Me.mbFRSDSN.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblBlock51Phone
        '
        Me.lblBlock51Phone.AutoSize = True
        Me.lblBlock51Phone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock51Phone.ForeColor = System.Drawing.Color.Red
        Me.lblBlock51Phone.Location = New System.Drawing.Point(820, 1067)
        Me.lblBlock51Phone.Name = "lblBlock51Phone"
        Me.lblBlock51Phone.Size = New System.Drawing.Size(111, 14)
        Me.lblBlock51Phone.TabIndex = 112
        Me.lblBlock51Phone.Text = "Invalid Phone Number"
        Me.lblBlock51Phone.Visible = False
        '
        'mbFRSPhone
        '
        Me.mbFRSPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbFRSPhone.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbFRSPhone.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbFRSPhone.Location = New System.Drawing.Point(714, 1058)
        Me.mbFRSPhone.Mask = "999-000-0000"
        Me.mbFRSPhone.Name = "mbFRSPhone"
        Me.mbFRSPhone.Size = New System.Drawing.Size(88, 23)
        Me.mbFRSPhone.TabIndex = 111
        Me.mbFRSPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'NF_FitRep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 559)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tabFitRep)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "NF_FitRep"
        Me.Text = "BELREBEX - Fitness Report"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabFFront.ResumeLayout(False)
        Me.tabFFront.PerformLayout()
        Me.tabFBack.ResumeLayout(False)
        Me.tabFBack.PerformLayout()
        Me.tabFitRep.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
