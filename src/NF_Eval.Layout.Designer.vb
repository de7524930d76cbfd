Partial Class NF_Eval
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
        Me.cbEEO2 = New System.Windows.Forms.CheckBox()
        Me.cbEEO5 = New System.Windows.Forms.CheckBox()
        Me.cbEEO4 = New System.Windows.Forms.CheckBox()
        Me.cbEEO3 = New System.Windows.Forms.CheckBox()
        Me.cbEEO1 = New System.Windows.Forms.CheckBox()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.cbEEONOB = New System.Windows.Forms.CheckBox()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.cbEQual2 = New System.Windows.Forms.CheckBox()
        Me.cbEProf2 = New System.Windows.Forms.CheckBox()
        Me.cbEQual5 = New System.Windows.Forms.CheckBox()
        Me.cbEQual4 = New System.Windows.Forms.CheckBox()
        Me.cbEQual3 = New System.Windows.Forms.CheckBox()
        Me.cbEQual1 = New System.Windows.Forms.CheckBox()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.cbEQualNOB = New System.Windows.Forms.CheckBox()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.cbEProf5 = New System.Windows.Forms.CheckBox()
        Me.cbEProf4 = New System.Windows.Forms.CheckBox()
        Me.cbEProf3 = New System.Windows.Forms.CheckBox()
        Me.cbEProf1 = New System.Windows.Forms.CheckBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.cbEProfNOB = New System.Windows.Forms.CheckBox()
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
        Me.tbECounseler = New System.Windows.Forms.TextBox()
        Me.tbEPrimaryDuty = New System.Windows.Forms.TextBox()
        Me.tbEDuties = New System.Windows.Forms.TextBox()
        Me.tbERSUIC = New System.Windows.Forms.TextBox()
        Me.tbERSTitle = New System.Windows.Forms.TextBox()
        Me.tbERSDesig = New System.Windows.Forms.TextBox()
        Me.tbERSGrade = New System.Windows.Forms.TextBox()
        Me.tbEReportingSenior = New System.Windows.Forms.TextBox()
        Me.tbEPhysicalReadiness = New System.Windows.Forms.TextBox()
        Me.tbEShipStation = New System.Windows.Forms.TextBox()
        Me.tbERate1 = New System.Windows.Forms.TextBox()
        Me.tbEDesig1 = New System.Windows.Forms.TextBox()
        Me.tbEUIC = New System.Windows.Forms.TextBox()
        Me.tbEName1 = New System.Windows.Forms.TextBox()
        Me.tbEAchievements = New System.Windows.Forms.TextBox()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.tbERSSocSecNm = New System.Windows.Forms.MaskedTextBox()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.coEBilletSubcat = New System.Windows.Forms.ComboBox()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.cbEConcurrent = New System.Windows.Forms.CheckBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.cbERegular = New System.Windows.Forms.CheckBox()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.cbENOB = New System.Windows.Forms.CheckBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.dteEToDate = New System.Windows.Forms.DateTimePicker()
        Me.dteEFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.cbESpecial = New System.Windows.Forms.CheckBox()
        Me.cbEFrocking = New System.Windows.Forms.CheckBox()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.cbEDetInd = New System.Windows.Forms.CheckBox()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.lblEPeriodic = New System.Windows.Forms.Label()
        Me.cbEPeriodic = New System.Windows.Forms.CheckBox()
        Me.lblERptType = New System.Windows.Forms.Label()
        Me.dteEDateReported = New System.Windows.Forms.DateTimePicker()
        Me.lblEDateReported = New System.Windows.Forms.Label()
        Me.coEPromotionStatus = New System.Windows.Forms.ComboBox()
        Me.lblEPromotionStatus = New System.Windows.Forms.Label()
        Me.lblEShipStation = New System.Windows.Forms.Label()
        Me.lblEUIC = New System.Windows.Forms.Label()
        Me.cbEATADSW = New System.Windows.Forms.CheckBox()
        Me.cbEInactive = New System.Windows.Forms.CheckBox()
        Me.cbETAR = New System.Windows.Forms.CheckBox()
        Me.cbEActive = New System.Windows.Forms.CheckBox()
        Me.lblEType1 = New System.Windows.Forms.Label()
        Me.tbESSN1 = New System.Windows.Forms.MaskedTextBox()
        Me.lblESSN1 = New System.Windows.Forms.Label()
        Me.lblEDesig1 = New System.Windows.Forms.Label()
        Me.lblERate1 = New System.Windows.Forms.Label()
        Me.lblEName1 = New System.Windows.Forms.Label()
        Me.lblERpt1 = New System.Windows.Forms.Label()
        Me.tabEval = New System.Windows.Forms.TabControl()
        Me.tabEFront = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbETeam5 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cbETeam2 = New System.Windows.Forms.CheckBox()
        Me.cbETeam4 = New System.Windows.Forms.CheckBox()
        Me.cbETeam3 = New System.Windows.Forms.CheckBox()
        Me.cbETeam1 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cbETeamNOB = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cbELead5 = New System.Windows.Forms.CheckBox()
        Me.cbELead2 = New System.Windows.Forms.CheckBox()
        Me.cbELead4 = New System.Windows.Forms.CheckBox()
        Me.cbELead3 = New System.Windows.Forms.CheckBox()
        Me.cbELead1 = New System.Windows.Forms.CheckBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cbELeadNOB = New System.Windows.Forms.CheckBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.tbERecommendB = New System.Windows.Forms.TextBox()
        Me.tbERecommendA = New System.Windows.Forms.TextBox()
        Me.tbEIndTraitAvg = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.cbEStatementNo = New System.Windows.Forms.CheckBox()
        Me.cbEStatementYes = New System.Windows.Forms.CheckBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.cbERetentionNo = New System.Windows.Forms.CheckBox()
        Me.cbERetentionYes = New System.Windows.Forms.CheckBox()
        Me.Label145 = New System.Windows.Forms.Label()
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
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.dteERaterDate = New System.Windows.Forms.DateTimePicker()
        Me.tbERater = New System.Windows.Forms.TextBox()
        Me.tbEComments = New System.Windows.Forms.TextBox()
        Me.cbEPromRecEP = New System.Windows.Forms.CheckBox()
        Me.cbEPromRecMP = New System.Windows.Forms.CheckBox()
        Me.cbEPromRecProm = New System.Windows.Forms.CheckBox()
        Me.cbEPromRecProg = New System.Windows.Forms.CheckBox()
        Me.cbEPromRecSP = New System.Windows.Forms.CheckBox()
        Me.cbEPromRecNOB = New System.Windows.Forms.CheckBox()
        Me.tbEQualifications = New System.Windows.Forms.TextBox()
        Me.tbESumGrpAvg = New System.Windows.Forms.TextBox()
        Me.dteESeniorRaterDate = New System.Windows.Forms.DateTimePicker()
        Me.tbESeniorRater = New System.Windows.Forms.TextBox()
        Me.tbERSAddress = New System.Windows.Forms.TextBox()
        Me.tbESummaryEP = New System.Windows.Forms.TextBox()
        Me.tbESummaryMP = New System.Windows.Forms.TextBox()
        Me.tbESummaryProm = New System.Windows.Forms.TextBox()
        Me.tbESummaryProg = New System.Windows.Forms.TextBox()
        Me.tbESummarySP = New System.Windows.Forms.TextBox()
        Me.tbERSInfo = New System.Windows.Forms.TextBox()
        Me.coEDateCounseled = New System.Windows.Forms.ComboBox()
        Me.lblBlock28 = New System.Windows.Forms.Label()
        Me.lblBlock29 = New System.Windows.Forms.Label()
        Me.lblBlock43 = New System.Windows.Forms.Label()
        Me.coECommentsPitch = New System.Windows.Forms.ComboBox()
        Me.lblBlock44 = New System.Windows.Forms.Label()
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewEvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveEvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.tabEBack = New System.Windows.Forms.TabPage()
        Me.tbERate2 = New System.Windows.Forms.TextBox()
        Me.tbEDesig2 = New System.Windows.Forms.TextBox()
        Me.tbEName2 = New System.Windows.Forms.TextBox()
        Me.tbESSN2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.cbEPA2 = New System.Windows.Forms.CheckBox()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.cbEPA5 = New System.Windows.Forms.CheckBox()
        Me.cbEPA4 = New System.Windows.Forms.CheckBox()
        Me.cbEPA3 = New System.Windows.Forms.CheckBox()
        Me.cbEPA1 = New System.Windows.Forms.CheckBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.cbEPANOB = New System.Windows.Forms.CheckBox()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.cbEMil2 = New System.Windows.Forms.CheckBox()
        Me.cbEMil5 = New System.Windows.Forms.CheckBox()
        Me.cbEMil4 = New System.Windows.Forms.CheckBox()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.cbEMil3 = New System.Windows.Forms.CheckBox()
        Me.cbEMil1 = New System.Windows.Forms.CheckBox()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.cbEMilNOB = New System.Windows.Forms.CheckBox()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.LineShape61 = New System.Windows.Forms.Label()
        Me.LineShape60 = New System.Windows.Forms.Label()
        Me.LineShape59 = New System.Windows.Forms.Label()
        Me.LineShape58 = New System.Windows.Forms.Label()
        Me.LineShape57 = New System.Windows.Forms.Label()
        Me.LineShape56 = New System.Windows.Forms.Label()
        Me.LineShape55 = New System.Windows.Forms.Label()
        Me.LineShape54 = New System.Windows.Forms.Label()
        Me.LineShape53 = New System.Windows.Forms.Label()
        Me.LineShape52 = New System.Windows.Forms.Label()
        Me.LineShape51 = New System.Windows.Forms.Label()
        Me.LineShape50 = New System.Windows.Forms.Label()
        Me.LineShape49 = New System.Windows.Forms.Label()
        Me.LineShape48 = New System.Windows.Forms.Label()
        Me.LineShape47 = New System.Windows.Forms.Label()
        Me.LineShape46 = New System.Windows.Forms.Label()
        Me.LineShape45 = New System.Windows.Forms.Label()
        Me.LineShape44 = New System.Windows.Forms.Label()
        Me.LineShape43 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblBlock51Phone = New System.Windows.Forms.Label()
        Me.mbERSPhone = New System.Windows.Forms.MaskedTextBox()
        Me.coERSState = New System.Windows.Forms.ComboBox()
        Me.mbERSZipCd = New System.Windows.Forms.MaskedTextBox()
        Me.tbERSCity = New System.Windows.Forms.TextBox()
        Me.tbERSAddress2 = New System.Windows.Forms.TextBox()
        Me.tbERSAddress1 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.tabEval.SuspendLayout()
        Me.tabEFront.SuspendLayout()
        Me.tabEBack.SuspendLayout()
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
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEvaluationToolStripMenuItem, Me.SaveEvaluationToolStripMenuItem, Me.PrintSetupToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintFrontPageToolStripMenuItem, Me.PrintBackPageToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewEvaluationToolStripMenuItem
        '
        Me.NewEvaluationToolStripMenuItem.Name = "NewEvaluationToolStripMenuItem"
        Me.NewEvaluationToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.NewEvaluationToolStripMenuItem.Text = "New Evaluation"
        '
        'SaveEvaluationToolStripMenuItem
        '
        Me.SaveEvaluationToolStripMenuItem.Name = "SaveEvaluationToolStripMenuItem"
        Me.SaveEvaluationToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SaveEvaluationToolStripMenuItem.Text = "Save Evaluation"
        '
        'PrintSetupToolStripMenuItem
        '
        Me.PrintSetupToolStripMenuItem.Name = "PrintSetupToolStripMenuItem"
        Me.PrintSetupToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.PrintSetupToolStripMenuItem.Text = "Print Setup"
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
        'tabEval
        '
        Me.tabEval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.tabEval.Controls.Add(Me.tabEFront)
        Me.tabEval.Controls.Add(Me.tabEBack)
        Me.tabEval.Location = New System.Drawing.Point(3, 27)
        Me.tabEval.Multiline = True
        Me.tabEval.Name = "tabEval"
        Me.tabEval.SelectedIndex = 0
        Me.tabEval.Size = New System.Drawing.Size(1007, 515)
        Me.tabEval.TabIndex = 1
        '
        'tabEFront
        '
        Me.tabEFront.AutoScroll = True
        Me.tabEFront.BackColor = System.Drawing.Color.White
        Me.tabEFront.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tabEFront.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabEFront.Controls.Add(Me.tbEName1)
        Me.tabEFront.Controls.Add(Me.tbECounseler)
        Me.tabEFront.Controls.Add(Me.tbERSGrade)
        Me.tabEFront.Controls.Add(Me.LineShape25)
        Me.tabEFront.Controls.Add(Me.Label378)
        Me.tabEFront.Controls.Add(Me.Label12)
        Me.tabEFront.Controls.Add(Me.Label7)
        Me.tabEFront.Controls.Add(Me.Label9)
        Me.tabEFront.Controls.Add(Me.Label4)
        Me.tabEFront.Controls.Add(Me.lblBlock29)
        Me.tabEFront.Controls.Add(Me.lblBlock28)
        Me.tabEFront.Controls.Add(Me.coEDateCounseled)
        Me.tabEFront.Controls.Add(Me.Label1)
        Me.tabEFront.Controls.Add(Me.Label361)
        Me.tabEFront.Controls.Add(Me.tbEPrimaryDuty)
        Me.tabEFront.Controls.Add(Me.tbEDuties)
        Me.tabEFront.Controls.Add(Me.tbERSUIC)
        Me.tabEFront.Controls.Add(Me.tbERSTitle)
        Me.tabEFront.Controls.Add(Me.tbERSDesig)
        Me.tabEFront.Controls.Add(Me.tbEReportingSenior)
        Me.tabEFront.Controls.Add(Me.tbEShipStation)
        Me.tabEFront.Controls.Add(Me.tbERate1)
        Me.tabEFront.Controls.Add(Me.tbEDesig1)
        Me.tabEFront.Controls.Add(Me.tbEPhysicalReadiness)
        Me.tabEFront.Controls.Add(Me.tbEUIC)
        Me.tabEFront.Controls.Add(Me.tbEAchievements)
        Me.tabEFront.Controls.Add(Me.Label362)
        Me.tabEFront.Controls.Add(Me.Label363)
        Me.tabEFront.Controls.Add(Me.Label365)
        Me.tabEFront.Controls.Add(Me.Label366)
        Me.tabEFront.Controls.Add(Me.Label367)
        Me.tabEFront.Controls.Add(Me.tbERSSocSecNm)
        Me.tabEFront.Controls.Add(Me.Label368)
        Me.tabEFront.Controls.Add(Me.Label369)
        Me.tabEFront.Controls.Add(Me.Label370)
        Me.tabEFront.Controls.Add(Me.Label371)
        Me.tabEFront.Controls.Add(Me.Label372)
        Me.tabEFront.Controls.Add(Me.Label373)
        Me.tabEFront.Controls.Add(Me.coEBilletSubcat)
        Me.tabEFront.Controls.Add(Me.Label374)
        Me.tabEFront.Controls.Add(Me.Label375)
        Me.tabEFront.Controls.Add(Me.Label376)
        Me.tabEFront.Controls.Add(Me.cbEConcurrent)
        Me.tabEFront.Controls.Add(Me.Label377)
        Me.tabEFront.Controls.Add(Me.cbERegular)
        Me.tabEFront.Controls.Add(Me.cbENOB)
        Me.tabEFront.Controls.Add(Me.Label380)
        Me.tabEFront.Controls.Add(Me.dteEToDate)
        Me.tabEFront.Controls.Add(Me.dteEFromDate)
        Me.tabEFront.Controls.Add(Me.Label381)
        Me.tabEFront.Controls.Add(Me.Label382)
        Me.tabEFront.Controls.Add(Me.Label384)
        Me.tabEFront.Controls.Add(Me.cbESpecial)
        Me.tabEFront.Controls.Add(Me.cbEFrocking)
        Me.tabEFront.Controls.Add(Me.Label387)
        Me.tabEFront.Controls.Add(Me.cbEDetInd)
        Me.tabEFront.Controls.Add(Me.Label390)
        Me.tabEFront.Controls.Add(Me.lblEPeriodic)
        Me.tabEFront.Controls.Add(Me.cbEPeriodic)
        Me.tabEFront.Controls.Add(Me.lblERptType)
        Me.tabEFront.Controls.Add(Me.dteEDateReported)
        Me.tabEFront.Controls.Add(Me.lblEDateReported)
        Me.tabEFront.Controls.Add(Me.coEPromotionStatus)
        Me.tabEFront.Controls.Add(Me.lblEPromotionStatus)
        Me.tabEFront.Controls.Add(Me.lblEShipStation)
        Me.tabEFront.Controls.Add(Me.lblEUIC)
        Me.tabEFront.Controls.Add(Me.cbEATADSW)
        Me.tabEFront.Controls.Add(Me.cbEInactive)
        Me.tabEFront.Controls.Add(Me.cbETAR)
        Me.tabEFront.Controls.Add(Me.cbEActive)
        Me.tabEFront.Controls.Add(Me.lblEType1)
        Me.tabEFront.Controls.Add(Me.tbESSN1)
        Me.tabEFront.Controls.Add(Me.lblESSN1)
        Me.tabEFront.Controls.Add(Me.lblEDesig1)
        Me.tabEFront.Controls.Add(Me.lblERate1)
        Me.tabEFront.Controls.Add(Me.lblEName1)
        Me.tabEFront.Controls.Add(Me.lblERpt1)
        Me.tabEFront.Controls.Add(Me.LineShape42)
        Me.tabEFront.Controls.Add(Me.LineShape41)
        Me.tabEFront.Controls.Add(Me.LineShape28)
        Me.tabEFront.Controls.Add(Me.LineShape27)
        Me.tabEFront.Controls.Add(Me.LineShape26)
        Me.tabEFront.Controls.Add(Me.LineShape23)
        Me.tabEFront.Controls.Add(Me.LineShape22)
        Me.tabEFront.Controls.Add(Me.LineShape21)
        Me.tabEFront.Controls.Add(Me.LineShape20)
        Me.tabEFront.Controls.Add(Me.LineShape19)
        Me.tabEFront.Controls.Add(Me.LineShape18)
        Me.tabEFront.Controls.Add(Me.LineShape17)
        Me.tabEFront.Controls.Add(Me.LineShape16)
        Me.tabEFront.Controls.Add(Me.LineShape15)
        Me.tabEFront.Controls.Add(Me.LineShape14)
        Me.tabEFront.Controls.Add(Me.LineShape13)
        Me.tabEFront.Controls.Add(Me.LineShape12)
        Me.tabEFront.Controls.Add(Me.LineShape11)
        Me.tabEFront.Controls.Add(Me.LineShape10)
        Me.tabEFront.Controls.Add(Me.LineShape9)
        Me.tabEFront.Controls.Add(Me.LineShape8)
        Me.tabEFront.Controls.Add(Me.LineShape7)
        Me.tabEFront.Controls.Add(Me.LineShape6)
        Me.tabEFront.Controls.Add(Me.LineShape5)
        Me.tabEFront.Controls.Add(Me.LineShape4)
        Me.tabEFront.Controls.Add(Me.LineShape3)
        Me.tabEFront.Controls.Add(Me.LineShape2)
        Me.tabEFront.Controls.Add(Me.LineShape1)
        Me.tabEFront.Controls.Add(Me.cbEEO2)
        Me.tabEFront.Controls.Add(Me.cbEEO5)
        Me.tabEFront.Controls.Add(Me.cbEEO4)
        Me.tabEFront.Controls.Add(Me.cbEEO3)
        Me.tabEFront.Controls.Add(Me.cbEEO1)
        Me.tabEFront.Controls.Add(Me.cbEEONOB)
        Me.tabEFront.Controls.Add(Me.cbEQual2)
        Me.tabEFront.Controls.Add(Me.cbEProf2)
        Me.tabEFront.Controls.Add(Me.cbEQual5)
        Me.tabEFront.Controls.Add(Me.cbEQual4)
        Me.tabEFront.Controls.Add(Me.cbEQual3)
        Me.tabEFront.Controls.Add(Me.cbEQual1)
        Me.tabEFront.Controls.Add(Me.cbEQualNOB)
        Me.tabEFront.Controls.Add(Me.cbEProf5)
        Me.tabEFront.Controls.Add(Me.cbEProf4)
        Me.tabEFront.Controls.Add(Me.cbEProf3)
        Me.tabEFront.Controls.Add(Me.cbEProf1)
        Me.tabEFront.Controls.Add(Me.cbEProfNOB)
        Me.tabEFront.Controls.Add(Me.Label351)
        Me.tabEFront.Controls.Add(Me.Label358)
        Me.tabEFront.Controls.Add(Me.Label2)
        Me.tabEFront.Controls.Add(Me.Label26)
        Me.tabEFront.Controls.Add(Me.Label36)
        Me.tabEFront.Controls.Add(Me.Label48)
        Me.tabEFront.Controls.Add(Me.Label57)
        Me.tabEFront.Controls.Add(Me.Label61)
        Me.tabEFront.Controls.Add(Me.Label104)
        Me.tabEFront.Controls.Add(Me.Label98)
        Me.tabEFront.Controls.Add(Me.Label68)
        Me.tabEFront.Controls.Add(Me.Label31)
        Me.tabEFront.Controls.Add(Me.Label21)
        Me.tabEFront.Controls.Add(Me.Label114)
        Me.tabEFront.Controls.Add(Me.Label117)
        Me.tabEFront.Controls.Add(Me.Label119)
        Me.tabEFront.Controls.Add(Me.Label120)
        Me.tabEFront.Controls.Add(Me.Label123)
        Me.tabEFront.Controls.Add(Me.Label127)
        Me.tabEFront.Controls.Add(Me.LineShape40)
        Me.tabEFront.Controls.Add(Me.LineShape39)
        Me.tabEFront.Controls.Add(Me.LineShape38)
        Me.tabEFront.Controls.Add(Me.LineShape37)
        Me.tabEFront.Controls.Add(Me.LineShape36)
        Me.tabEFront.Controls.Add(Me.LineShape35)
        Me.tabEFront.Controls.Add(Me.LineShape34)
        Me.tabEFront.Controls.Add(Me.LineShape33)
        Me.tabEFront.Controls.Add(Me.LineShape32)
        Me.tabEFront.Controls.Add(Me.LineShape31)
        Me.tabEFront.Controls.Add(Me.LineShape30)
        Me.tabEFront.Controls.Add(Me.LineShape29)
        Me.tabEFront.Controls.Add(Me.LineShape24)
        Me.tabEFront.Controls.Add(Me.cbEPA2)
        Me.tabEFront.Controls.Add(Me.cbEPA5)
        Me.tabEFront.Controls.Add(Me.cbEPA4)
        Me.tabEFront.Controls.Add(Me.cbEPA3)
        Me.tabEFront.Controls.Add(Me.cbEPA1)
        Me.tabEFront.Controls.Add(Me.cbEPANOB)
        Me.tabEFront.Controls.Add(Me.cbEMil2)
        Me.tabEFront.Controls.Add(Me.cbEMil5)
        Me.tabEFront.Controls.Add(Me.cbEMil4)
        Me.tabEFront.Controls.Add(Me.cbEMil3)
        Me.tabEFront.Controls.Add(Me.cbEMil1)
        Me.tabEFront.Controls.Add(Me.cbEMilNOB)
        Me.tabEFront.Controls.Add(Me.TextBox1)
        Me.tabEFront.Location = New System.Drawing.Point(4, 22)
        Me.tabEFront.Name = "tabEFront"
        Me.tabEFront.Size = New System.Drawing.Size(999, 489)
        Me.tabEFront.TabIndex = 0
        Me.tabEFront.Text = "Front Page"
        '
        'tbEName1
        '
        Me.tbEName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEName1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEName1.Location = New System.Drawing.Point(7, 55)
        Me.tbEName1.MaxLength = 27
        Me.tbEName1.Name = "tbEName1"
        Me.tbEName1.Size = New System.Drawing.Size(550, 26)
        Me.tbEName1.TabIndex = 7
        '
        'tbECounseler
        '
        Me.tbECounseler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbECounseler.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbECounseler.Location = New System.Drawing.Point(535, 603)
        Me.tbECounseler.MaxLength = 20
        Me.tbECounseler.Name = "tbECounseler"
        Me.tbECounseler.Size = New System.Drawing.Size(207, 26)
        Me.tbECounseler.TabIndex = 115
        '
        'tbERSGrade
        '
        Me.tbERSGrade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSGrade.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERSGrade.Location = New System.Drawing.Point(291, 266)
        Me.tbERSGrade.MaxLength = 5
        Me.tbERSGrade.Name = "tbERSGrade"
        Me.tbERSGrade.Size = New System.Drawing.Size(80, 26)
        Me.tbERSGrade.TabIndex = 86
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
        'coEDateCounseled
        '
        Me.coEDateCounseled.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coEDateCounseled.FormattingEnabled = True
        Me.coEDateCounseled.Location = New System.Drawing.Point(395, 602)
        Me.coEDateCounseled.MaxLength = 8
        Me.coEDateCounseled.Name = "coEDateCounseled"
        Me.coEDateCounseled.Size = New System.Drawing.Size(116, 26)
        Me.coEDateCounseled.TabIndex = 112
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
        'tbEPrimaryDuty
        '
        Me.tbEPrimaryDuty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEPrimaryDuty.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEPrimaryDuty.Location = New System.Drawing.Point(8, 473)
        Me.tbEPrimaryDuty.MaxLength = 14
        Me.tbEPrimaryDuty.Name = "tbEPrimaryDuty"
        Me.tbEPrimaryDuty.Size = New System.Drawing.Size(172, 24)
        Me.tbEPrimaryDuty.TabIndex = 106
        '
        'tbEDuties
        '
        Me.tbEDuties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEDuties.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEDuties.Location = New System.Drawing.Point(12, 474)
        Me.tbEDuties.MaxLength = 600
        Me.tbEDuties.Multiline = True
        Me.tbEDuties.Name = "tbEDuties"
        Me.tbEDuties.Size = New System.Drawing.Size(914, 81)
        Me.tbEDuties.TabIndex = 107
        '
        'tbERSUIC
        '
        Me.tbERSUIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERSUIC.Location = New System.Drawing.Point(736, 266)
        Me.tbERSUIC.MaxLength = 5
        Me.tbERSUIC.Name = "tbERSUIC"
        Me.tbERSUIC.Size = New System.Drawing.Size(84, 26)
        Me.tbERSUIC.TabIndex = 95
        '
        'tbERSTitle
        '
        Me.tbERSTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSTitle.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERSTitle.Location = New System.Drawing.Point(498, 266)
        Me.tbERSTitle.MaxLength = 14
        Me.tbERSTitle.Name = "tbERSTitle"
        Me.tbERSTitle.Size = New System.Drawing.Size(225, 26)
        Me.tbERSTitle.TabIndex = 92
        '
        'tbERSDesig
        '
        Me.tbERSDesig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSDesig.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERSDesig.Location = New System.Drawing.Point(392, 266)
        Me.tbERSDesig.MaxLength = 4
        Me.tbERSDesig.Name = "tbERSDesig"
        Me.tbERSDesig.Size = New System.Drawing.Size(86, 26)
        Me.tbERSDesig.TabIndex = 89
        '
        'tbEReportingSenior
        '
        Me.tbEReportingSenior.BackColor = System.Drawing.SystemColors.Window
        Me.tbEReportingSenior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEReportingSenior.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEReportingSenior.Location = New System.Drawing.Point(10, 266)
        Me.tbEReportingSenior.MaxLength = 18
        Me.tbEReportingSenior.Name = "tbEReportingSenior"
        Me.tbEReportingSenior.Size = New System.Drawing.Size(262, 26)
        Me.tbEReportingSenior.TabIndex = 80
        '
        'tbEShipStation
        '
        Me.tbEShipStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEShipStation.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEShipStation.Location = New System.Drawing.Point(371, 113)
        Me.tbEShipStation.MaxLength = 18
        Me.tbEShipStation.Name = "tbEShipStation"
        Me.tbEShipStation.Size = New System.Drawing.Size(305, 26)
        Me.tbEShipStation.TabIndex = 37
        '
        'tbERate1
        '
        Me.tbERate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERate1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERate1.Location = New System.Drawing.Point(571, 57)
        Me.tbERate1.MaxLength = 5
        Me.tbERate1.Name = "tbERate1"
        Me.tbERate1.Size = New System.Drawing.Size(80, 26)
        Me.tbERate1.TabIndex = 14
        '
        'tbEDesig1
        '
        Me.tbEDesig1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEDesig1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEDesig1.Location = New System.Drawing.Point(680, 58)
        Me.tbEDesig1.MaxLength = 7
        Me.tbEDesig1.Name = "tbEDesig1"
        Me.tbEDesig1.Size = New System.Drawing.Size(126, 26)
        Me.tbEDesig1.TabIndex = 17
        '
        'tbEPhysicalReadiness
        '
        Me.tbEPhysicalReadiness.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEPhysicalReadiness.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEPhysicalReadiness.Location = New System.Drawing.Point(469, 210)
        Me.tbEPhysicalReadiness.MaxLength = 4
        Me.tbEPhysicalReadiness.Name = "tbEPhysicalReadiness"
        Me.tbEPhysicalReadiness.Size = New System.Drawing.Size(119, 26)
        Me.tbEPhysicalReadiness.TabIndex = 73
        '
        'tbEUIC
        '
        Me.tbEUIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEUIC.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEUIC.Location = New System.Drawing.Point(250, 113)
        Me.tbEUIC.MaxLength = 5
        Me.tbEUIC.Name = "tbEUIC"
        Me.tbEUIC.Size = New System.Drawing.Size(91, 26)
        Me.tbEUIC.TabIndex = 34
        '
        'tbEAchievements
        '
        Me.tbEAchievements.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEAchievements.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEAchievements.Location = New System.Drawing.Point(12, 338)
        Me.tbEAchievements.MaxLength = 600
        Me.tbEAchievements.Multiline = True
        Me.tbEAchievements.Name = "tbEAchievements"
        Me.tbEAchievements.Size = New System.Drawing.Size(914, 67)
        Me.tbEAchievements.TabIndex = 102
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
        Me.Label365.Text = "For Mid-term Counseling Use. (When completing EVAL," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter 30 and 31 from counseling worksheet and sign 32.)"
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
        'tbERSSocSecNm
        '
        Me.tbERSSocSecNm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSSocSecNm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERSSocSecNm.Location = New System.Drawing.Point(832, 268)
        Me.tbERSSocSecNm.Mask = "000-00-0000"
        Me.tbERSSocSecNm.Name = "tbERSSocSecNm"
        Me.tbERSSocSecNm.Size = New System.Drawing.Size(123, 26)
        Me.tbERSSocSecNm.TabIndex = 98
        Me.tbERSSocSecNm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'coEBilletSubcat
        '
        Me.coEBilletSubcat.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coEBilletSubcat.FormattingEnabled = True
        Me.coEBilletSubcat.Location = New System.Drawing.Point(778, 210)
        Me.coEBilletSubcat.MaxLength = 10
        Me.coEBilletSubcat.Name = "coEBilletSubcat"
        Me.coEBilletSubcat.Size = New System.Drawing.Size(174, 26)
        Me.coEBilletSubcat.TabIndex = 77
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
        'cbEConcurrent
        '
        Me.cbEConcurrent.AutoSize = True
        Me.cbEConcurrent.Location = New System.Drawing.Point(336, 210)
        Me.cbEConcurrent.Name = "cbEConcurrent"
        Me.cbEConcurrent.Size = New System.Drawing.Size(15, 14)
        Me.cbEConcurrent.TabIndex = 68
        Me.cbEConcurrent.UseVisualStyleBackColor = True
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
        'cbERegular
        '
        Me.cbERegular.AutoSize = True
        Me.cbERegular.Location = New System.Drawing.Point(190, 210)
        Me.cbERegular.Name = "cbERegular"
        Me.cbERegular.Size = New System.Drawing.Size(15, 14)
        Me.cbERegular.TabIndex = 66
        Me.cbERegular.UseVisualStyleBackColor = True
        '
        'cbENOB
        '
        Me.cbENOB.AutoSize = True
        Me.cbENOB.Location = New System.Drawing.Point(75, 210)
        Me.cbENOB.Name = "cbENOB"
        Me.cbENOB.Size = New System.Drawing.Size(15, 14)
        Me.cbENOB.TabIndex = 62
        Me.cbENOB.UseVisualStyleBackColor = True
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
        'dteEToDate
        '
        Me.dteEToDate.CustomFormat = " "
        Me.dteEToDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteEToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteEToDate.Location = New System.Drawing.Point(799, 152)
        Me.dteEToDate.Name = "dteEToDate"
        Me.dteEToDate.Size = New System.Drawing.Size(119, 26)
        Me.dteEToDate.TabIndex = 59
        '
        'dteEFromDate
        '
        Me.dteEFromDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dteEFromDate.CustomFormat = " "
        Me.dteEFromDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteEFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteEFromDate.Location = New System.Drawing.Point(585, 152)
        Me.dteEFromDate.Name = "dteEFromDate"
        Me.dteEFromDate.Size = New System.Drawing.Size(119, 26)
        Me.dteEFromDate.TabIndex = 57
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
        'cbESpecial
        '
        Me.cbESpecial.AutoSize = True
        Me.cbESpecial.Location = New System.Drawing.Point(469, 160)
        Me.cbESpecial.Name = "cbESpecial"
        Me.cbESpecial.Size = New System.Drawing.Size(15, 14)
        Me.cbESpecial.TabIndex = 53
        Me.cbESpecial.UseVisualStyleBackColor = True
        '
        'cbEFrocking
        '
        Me.cbEFrocking.AutoSize = True
        Me.cbEFrocking.Location = New System.Drawing.Point(368, 160)
        Me.cbEFrocking.Name = "cbEFrocking"
        Me.cbEFrocking.Size = New System.Drawing.Size(15, 14)
        Me.cbEFrocking.TabIndex = 51
        Me.cbEFrocking.UseVisualStyleBackColor = True
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label387.Location = New System.Drawing.Point(267, 151)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(95, 28)
        Me.Label387.TabIndex = 49
        Me.Label387.Text = "12. Promotion/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Frocking"
        '
        'cbEDetInd
        '
        Me.cbEDetInd.AutoSize = True
        Me.cbEDetInd.Location = New System.Drawing.Point(242, 160)
        Me.cbEDetInd.Name = "cbEDetInd"
        Me.cbEDetInd.Size = New System.Drawing.Size(15, 14)
        Me.cbEDetInd.TabIndex = 50
        Me.cbEDetInd.UseVisualStyleBackColor = True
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
        'lblEPeriodic
        '
        Me.lblEPeriodic.AutoSize = True
        Me.lblEPeriodic.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEPeriodic.Location = New System.Drawing.Point(64, 160)
        Me.lblEPeriodic.Name = "lblEPeriodic"
        Me.lblEPeriodic.Size = New System.Drawing.Size(63, 14)
        Me.lblEPeriodic.TabIndex = 46
        Me.lblEPeriodic.Text = "10. Periodic"
        '
        'cbEPeriodic
        '
        Me.cbEPeriodic.AutoSize = True
        Me.cbEPeriodic.Location = New System.Drawing.Point(130, 160)
        Me.cbEPeriodic.Name = "cbEPeriodic"
        Me.cbEPeriodic.Size = New System.Drawing.Size(15, 14)
        Me.cbEPeriodic.TabIndex = 48
        Me.cbEPeriodic.UseVisualStyleBackColor = True
        '
        'lblERptType
        '
        Me.lblERptType.AutoSize = True
        Me.lblERptType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERptType.Location = New System.Drawing.Point(2, 147)
        Me.lblERptType.Name = "lblERptType"
        Me.lblERptType.Size = New System.Drawing.Size(69, 28)
        Me.lblERptType.TabIndex = 45
        Me.lblERptType.Text = "Occasion for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report"
        '
        'dteEDateReported
        '
        Me.dteEDateReported.CustomFormat = " "
        Me.dteEDateReported.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteEDateReported.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteEDateReported.Location = New System.Drawing.Point(832, 113)
        Me.dteEDateReported.Name = "dteEDateReported"
        Me.dteEDateReported.Size = New System.Drawing.Size(124, 26)
        Me.dteEDateReported.TabIndex = 43
        '
        'lblEDateReported
        '
        Me.lblEDateReported.AutoSize = True
        Me.lblEDateReported.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEDateReported.Location = New System.Drawing.Point(830, 92)
        Me.lblEDateReported.Name = "lblEDateReported"
        Me.lblEDateReported.Size = New System.Drawing.Size(86, 14)
        Me.lblEDateReported.TabIndex = 42
        Me.lblEDateReported.Text = "9. Date Reported"
        '
        'coEPromotionStatus
        '
        Me.coEPromotionStatus.DropDownWidth = 116
        Me.coEPromotionStatus.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coEPromotionStatus.FormattingEnabled = True
        Me.coEPromotionStatus.IntegralHeight = False
        Me.coEPromotionStatus.Location = New System.Drawing.Point(700, 113)
        Me.coEPromotionStatus.MaxLength = 8
        Me.coEPromotionStatus.Name = "coEPromotionStatus"
        Me.coEPromotionStatus.Size = New System.Drawing.Size(116, 26)
        Me.coEPromotionStatus.TabIndex = 40
        '
        'lblEPromotionStatus
        '
        Me.lblEPromotionStatus.AutoSize = True
        Me.lblEPromotionStatus.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEPromotionStatus.Location = New System.Drawing.Point(697, 92)
        Me.lblEPromotionStatus.Name = "lblEPromotionStatus"
        Me.lblEPromotionStatus.Size = New System.Drawing.Size(100, 14)
        Me.lblEPromotionStatus.TabIndex = 39
        Me.lblEPromotionStatus.Text = "8. Promotion Status"
        '
        'lblEShipStation
        '
        Me.lblEShipStation.AutoSize = True
        Me.lblEShipStation.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEShipStation.Location = New System.Drawing.Point(368, 92)
        Me.lblEShipStation.Name = "lblEShipStation"
        Me.lblEShipStation.Size = New System.Drawing.Size(75, 14)
        Me.lblEShipStation.TabIndex = 36
        Me.lblEShipStation.Text = "7. Ship/Station"
        '
        'lblEUIC
        '
        Me.lblEUIC.AutoSize = True
        Me.lblEUIC.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEUIC.Location = New System.Drawing.Point(239, 92)
        Me.lblEUIC.Name = "lblEUIC"
        Me.lblEUIC.Size = New System.Drawing.Size(38, 14)
        Me.lblEUIC.TabIndex = 33
        Me.lblEUIC.Text = "6. UIC"
        '
        'cbEATADSW
        '
        Me.cbEATADSW.AutoSize = True
        Me.cbEATADSW.Location = New System.Drawing.Point(170, 113)
        Me.cbEATADSW.Name = "cbEATADSW"
        Me.cbEATADSW.Size = New System.Drawing.Size(15, 14)
        Me.cbEATADSW.TabIndex = 31
        Me.cbEATADSW.UseVisualStyleBackColor = True
        '
        'cbEInactive
        '
        Me.cbEInactive.AutoSize = True
        Me.cbEInactive.Location = New System.Drawing.Point(111, 113)
        Me.cbEInactive.Name = "cbEInactive"
        Me.cbEInactive.Size = New System.Drawing.Size(15, 14)
        Me.cbEInactive.TabIndex = 29
        Me.cbEInactive.UseVisualStyleBackColor = True
        '
        'cbETAR
        '
        Me.cbETAR.AutoSize = True
        Me.cbETAR.Location = New System.Drawing.Point(64, 113)
        Me.cbETAR.Name = "cbETAR"
        Me.cbETAR.Size = New System.Drawing.Size(15, 14)
        Me.cbETAR.TabIndex = 27
        Me.cbETAR.UseVisualStyleBackColor = True
        '
        'cbEActive
        '
        Me.cbEActive.AutoSize = True
        Me.cbEActive.Location = New System.Drawing.Point(26, 113)
        Me.cbEActive.Name = "cbEActive"
        Me.cbEActive.Size = New System.Drawing.Size(15, 14)
        Me.cbEActive.TabIndex = 25
        Me.cbEActive.UseVisualStyleBackColor = True
        '
        'lblEType1
        '
        Me.lblEType1.AutoSize = True
        Me.lblEType1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEType1.Location = New System.Drawing.Point(4, 93)
        Me.lblEType1.Name = "lblEType1"
        Me.lblEType1.Size = New System.Drawing.Size(16, 14)
        Me.lblEType1.TabIndex = 23
        Me.lblEType1.Text = "5."
        '
        'tbESSN1
        '
        Me.tbESSN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESSN1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESSN1.Location = New System.Drawing.Point(828, 58)
        Me.tbESSN1.Mask = "000-00-0000"
        Me.tbESSN1.Name = "tbESSN1"
        Me.tbESSN1.Size = New System.Drawing.Size(124, 26)
        Me.tbESSN1.TabIndex = 20
        Me.tbESSN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblESSN1
        '
        Me.lblESSN1.AutoSize = True
        Me.lblESSN1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESSN1.Location = New System.Drawing.Point(830, 40)
        Me.lblESSN1.Name = "lblESSN1"
        Me.lblESSN1.Size = New System.Drawing.Size(37, 14)
        Me.lblESSN1.TabIndex = 19
        Me.lblESSN1.Text = "4. SSN"
        '
        'lblEDesig1
        '
        Me.lblEDesig1.AutoSize = True
        Me.lblEDesig1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEDesig1.Location = New System.Drawing.Point(682, 40)
        Me.lblEDesig1.Name = "lblEDesig1"
        Me.lblEDesig1.Size = New System.Drawing.Size(74, 14)
        Me.lblEDesig1.TabIndex = 16
        Me.lblEDesig1.Text = "3. Designation"
        '
        'lblERate1
        '
        Me.lblERate1.AutoSize = True
        Me.lblERate1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERate1.Location = New System.Drawing.Point(574, 40)
        Me.lblERate1.Name = "lblERate1"
        Me.lblERate1.Size = New System.Drawing.Size(49, 14)
        Me.lblERate1.TabIndex = 13
        Me.lblERate1.Text = "2. Rate/Rating"
        '
        'lblEName1
        '
        Me.lblEName1.AutoSize = True
        Me.lblEName1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEName1.Location = New System.Drawing.Point(3, 40)
        Me.lblEName1.Name = "lblEName1"
        Me.lblEName1.Size = New System.Drawing.Size(151, 14)
        Me.lblEName1.TabIndex = 6
        Me.lblEName1.Text = "1. Name (Last, First MI Suffix)"
        '
        'lblERpt1
        '
        Me.lblERpt1.AutoSize = True
        Me.lblERpt1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblERpt1.Location = New System.Drawing.Point(2, 7)
        Me.lblERpt1.Name = "lblERpt1"
        Me.lblERpt1.Size = New System.Drawing.Size(283, 19)
        Me.lblERpt1.TabIndex = 0
        Me.lblERpt1.Text = "Evaluation && Counseling Record (E1-E6)"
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
        'cbEEO2
        '
        Me.cbEEO2.AutoSize = True
        Me.cbEEO2.Location = New System.Drawing.Point(467, 858)
        Me.cbEEO2.Name = "cbEEO2"
        Me.cbEEO2.Size = New System.Drawing.Size(15, 14)
        Me.cbEEO2.TabIndex = 232
        Me.cbEEO2.UseVisualStyleBackColor = True
        '
        'cbEEO5
        '
        Me.cbEEO5.AutoSize = True
        Me.cbEEO5.Location = New System.Drawing.Point(882, 858)
        Me.cbEEO5.Name = "cbEEO5"
        Me.cbEEO5.Size = New System.Drawing.Size(15, 14)
        Me.cbEEO5.TabIndex = 235
        Me.cbEEO5.UseVisualStyleBackColor = True
        '
        'cbEEO4
        '
        Me.cbEEO4.AutoSize = True
        Me.cbEEO4.Location = New System.Drawing.Point(743, 858)
        Me.cbEEO4.Name = "cbEEO4"
        Me.cbEEO4.Size = New System.Drawing.Size(15, 14)
        Me.cbEEO4.TabIndex = 234
        Me.cbEEO4.UseVisualStyleBackColor = True
        '
        'cbEEO3
        '
        Me.cbEEO3.AutoSize = True
        Me.cbEEO3.Location = New System.Drawing.Point(605, 858)
        Me.cbEEO3.Name = "cbEEO3"
        Me.cbEEO3.Size = New System.Drawing.Size(15, 14)
        Me.cbEEO3.TabIndex = 233
        Me.cbEEO3.UseVisualStyleBackColor = True
        '
        'cbEEO1
        '
        Me.cbEEO1.AutoSize = True
        Me.cbEEO1.Location = New System.Drawing.Point(329, 858)
        Me.cbEEO1.Name = "cbEEO1"
        Me.cbEEO1.Size = New System.Drawing.Size(15, 14)
        Me.cbEEO1.TabIndex = 231
        Me.cbEEO1.UseVisualStyleBackColor = True
        '
        'cbEEONOB
        '
        Me.cbEEONOB.AutoSize = True
        Me.cbEEONOB.Location = New System.Drawing.Point(230, 858)
        Me.cbEEONOB.Name = "cbEEONOB"
        Me.cbEEONOB.Size = New System.Drawing.Size(15, 14)
        Me.cbEEONOB.TabIndex = 230
        Me.cbEEONOB.UseVisualStyleBackColor = True
        '
        'cbEQual2
        '
        Me.cbEQual2.AutoSize = True
        Me.cbEQual2.Location = New System.Drawing.Point(467, 796)
        Me.cbEQual2.Name = "cbEQual2"
        Me.cbEQual2.Size = New System.Drawing.Size(15, 14)
        Me.cbEQual2.TabIndex = 223
        Me.cbEQual2.UseVisualStyleBackColor = True
        '
        'cbEProf2
        '
        Me.cbEProf2.AutoSize = True
        Me.cbEProf2.Location = New System.Drawing.Point(467, 734)
        Me.cbEProf2.Name = "cbEProf2"
        Me.cbEProf2.Size = New System.Drawing.Size(15, 14)
        Me.cbEProf2.TabIndex = 214
        Me.cbEProf2.UseVisualStyleBackColor = True
        '
        'cbEQual5
        '
        Me.cbEQual5.AutoSize = True
        Me.cbEQual5.Location = New System.Drawing.Point(882, 796)
        Me.cbEQual5.Name = "cbEQual5"
        Me.cbEQual5.Size = New System.Drawing.Size(15, 14)
        Me.cbEQual5.TabIndex = 226
        Me.cbEQual5.UseVisualStyleBackColor = True
        '
        'cbEQual4
        '
        Me.cbEQual4.AutoSize = True
        Me.cbEQual4.Location = New System.Drawing.Point(743, 796)
        Me.cbEQual4.Name = "cbEQual4"
        Me.cbEQual4.Size = New System.Drawing.Size(15, 14)
        Me.cbEQual4.TabIndex = 225
        Me.cbEQual4.UseVisualStyleBackColor = True
        '
        'cbEQual3
        '
        Me.cbEQual3.AutoSize = True
        Me.cbEQual3.Location = New System.Drawing.Point(605, 796)
        Me.cbEQual3.Name = "cbEQual3"
        Me.cbEQual3.Size = New System.Drawing.Size(15, 14)
        Me.cbEQual3.TabIndex = 224
        Me.cbEQual3.UseVisualStyleBackColor = True
        '
        'cbEQual1
        '
        Me.cbEQual1.AutoSize = True
        Me.cbEQual1.Location = New System.Drawing.Point(329, 796)
        Me.cbEQual1.Name = "cbEQual1"
        Me.cbEQual1.Size = New System.Drawing.Size(15, 14)
        Me.cbEQual1.TabIndex = 222
        Me.cbEQual1.UseVisualStyleBackColor = True
        '
        'cbEQualNOB
        '
        Me.cbEQualNOB.AutoSize = True
        Me.cbEQualNOB.Location = New System.Drawing.Point(230, 796)
        Me.cbEQualNOB.Name = "cbEQualNOB"
        Me.cbEQualNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbEQualNOB.TabIndex = 221
        Me.cbEQualNOB.UseVisualStyleBackColor = True
        '
        'cbEProf5
        '
        Me.cbEProf5.AutoSize = True
        Me.cbEProf5.Location = New System.Drawing.Point(882, 734)
        Me.cbEProf5.Name = "cbEProf5"
        Me.cbEProf5.Size = New System.Drawing.Size(15, 14)
        Me.cbEProf5.TabIndex = 217
        Me.cbEProf5.UseVisualStyleBackColor = True
        '
        'cbEProf4
        '
        Me.cbEProf4.AutoSize = True
        Me.cbEProf4.Location = New System.Drawing.Point(743, 734)
        Me.cbEProf4.Name = "cbEProf4"
        Me.cbEProf4.Size = New System.Drawing.Size(15, 14)
        Me.cbEProf4.TabIndex = 216
        Me.cbEProf4.UseVisualStyleBackColor = True
        '
        'cbEProf3
        '
        Me.cbEProf3.AutoSize = True
        Me.cbEProf3.Location = New System.Drawing.Point(605, 734)
        Me.cbEProf3.Name = "cbEProf3"
        Me.cbEProf3.Size = New System.Drawing.Size(15, 14)
        Me.cbEProf3.TabIndex = 215
        Me.cbEProf3.UseVisualStyleBackColor = True
        '
        'cbEProf1
        '
        Me.cbEProf1.AutoSize = True
        Me.cbEProf1.Location = New System.Drawing.Point(329, 734)
        Me.cbEProf1.Name = "cbEProf1"
        Me.cbEProf1.Size = New System.Drawing.Size(15, 14)
        Me.cbEProf1.TabIndex = 213
        Me.cbEProf1.UseVisualStyleBackColor = True
        '
        'cbEProfNOB
        '
        Me.cbEProfNOB.AutoSize = True
        Me.cbEProfNOB.Location = New System.Drawing.Point(230, 734)
        Me.cbEProfNOB.Name = "cbEProfNOB"
        Me.cbEProfNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbEProfNOB.TabIndex = 212
        Me.cbEProfNOB.UseVisualStyleBackColor = True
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
        Me.Label2.Text = "NAVPERS 1616/26 (REV 05-2025)"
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
        Me.Label61.Text = "33. PROFESSIONAL KNOWLEDGE:"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label104.Location = New System.Drawing.Point(5, 804)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(198, 26)
        Me.Label104.TabIndex = 220
        Me.Label104.Text = "Standard of work; value of end product"
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label98.Location = New System.Drawing.Point(5, 776)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(198, 28)
        Me.Label98.TabIndex = 219
        Me.Label98.Text = "34. QUALITY OF WORK:"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label68.Location = New System.Drawing.Point(5, 742)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(198, 26)
        Me.Label68.TabIndex = 211
        Me.Label68.Text = "Technical knowledge and practical application"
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
        Me.Label114.Text = "35. COMMAND OR ORGANIZATIONAL CLIMATE:"
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label117.Location = New System.Drawing.Point(5, 866)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(198, 26)
        Me.Label117.TabIndex = 229
        Me.Label117.Text = "Contributions to growth and development, human worth, community"
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label119.Location = New System.Drawing.Point(5, 900)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(198, 28)
        Me.Label119.TabIndex = 237
        Me.Label119.Text = "36. MILITARY BEARING/ CHARACTER:"
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label120.Location = New System.Drawing.Point(5, 928)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(198, 26)
        Me.Label120.TabIndex = 238
        Me.Label120.Text = "Appearance, conduct, physical fitness, adherence to Navy Core Values"
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label123.Location = New System.Drawing.Point(5, 962)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(198, 28)
        Me.Label123.TabIndex = 246
        Me.Label123.Text = "37. PERSONAL JOB ACCOMPLISHMENT/ INITIATIVE:"
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label127.Location = New System.Drawing.Point(5, 990)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(198, 26)
        Me.Label127.TabIndex = 247
        Me.Label127.Text = "Responsibility, quantity of work"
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
        'cbEPA2
        '
        Me.cbEPA2.AutoSize = True
        Me.cbEPA2.Location = New System.Drawing.Point(467, 982)
        Me.cbEPA2.Name = "cbEPA2"
        Me.cbEPA2.Size = New System.Drawing.Size(15, 14)
        Me.cbEPA2.TabIndex = 250
        Me.cbEPA2.UseVisualStyleBackColor = True
        '
        'cbEPA5
        '
        Me.cbEPA5.AutoSize = True
        Me.cbEPA5.Location = New System.Drawing.Point(882, 982)
        Me.cbEPA5.Name = "cbEPA5"
        Me.cbEPA5.Size = New System.Drawing.Size(15, 14)
        Me.cbEPA5.TabIndex = 253
        Me.cbEPA5.UseVisualStyleBackColor = True
        '
        'cbEPA4
        '
        Me.cbEPA4.AutoSize = True
        Me.cbEPA4.Location = New System.Drawing.Point(743, 982)
        Me.cbEPA4.Name = "cbEPA4"
        Me.cbEPA4.Size = New System.Drawing.Size(15, 14)
        Me.cbEPA4.TabIndex = 252
        Me.cbEPA4.UseVisualStyleBackColor = True
        '
        'cbEPA3
        '
        Me.cbEPA3.AutoSize = True
        Me.cbEPA3.Location = New System.Drawing.Point(605, 982)
        Me.cbEPA3.Name = "cbEPA3"
        Me.cbEPA3.Size = New System.Drawing.Size(15, 14)
        Me.cbEPA3.TabIndex = 251
        Me.cbEPA3.UseVisualStyleBackColor = True
        '
        'cbEPA1
        '
        Me.cbEPA1.AutoSize = True
        Me.cbEPA1.Location = New System.Drawing.Point(329, 982)
        Me.cbEPA1.Name = "cbEPA1"
        Me.cbEPA1.Size = New System.Drawing.Size(15, 14)
        Me.cbEPA1.TabIndex = 249
        Me.cbEPA1.UseVisualStyleBackColor = True
        '
        'cbEPANOB
        '
        Me.cbEPANOB.AutoSize = True
        Me.cbEPANOB.Location = New System.Drawing.Point(230, 982)
        Me.cbEPANOB.Name = "cbEPANOB"
        Me.cbEPANOB.Size = New System.Drawing.Size(15, 14)
        Me.cbEPANOB.TabIndex = 248
        Me.cbEPANOB.UseVisualStyleBackColor = True
        '
        'cbEMil2
        '
        Me.cbEMil2.AutoSize = True
        Me.cbEMil2.Location = New System.Drawing.Point(467, 920)
        Me.cbEMil2.Name = "cbEMil2"
        Me.cbEMil2.Size = New System.Drawing.Size(15, 14)
        Me.cbEMil2.TabIndex = 241
        Me.cbEMil2.UseVisualStyleBackColor = True
        '
        'cbEMil5
        '
        Me.cbEMil5.AutoSize = True
        Me.cbEMil5.Location = New System.Drawing.Point(882, 920)
        Me.cbEMil5.Name = "cbEMil5"
        Me.cbEMil5.Size = New System.Drawing.Size(15, 14)
        Me.cbEMil5.TabIndex = 244
        Me.cbEMil5.UseVisualStyleBackColor = True
        '
        'cbEMil4
        '
        Me.cbEMil4.AutoSize = True
        Me.cbEMil4.Location = New System.Drawing.Point(743, 920)
        Me.cbEMil4.Name = "cbEMil4"
        Me.cbEMil4.Size = New System.Drawing.Size(15, 14)
        Me.cbEMil4.TabIndex = 243
        Me.cbEMil4.UseVisualStyleBackColor = True
        '
        'cbEMil3
        '
        Me.cbEMil3.AutoSize = True
        Me.cbEMil3.Location = New System.Drawing.Point(605, 920)
        Me.cbEMil3.Name = "cbEMil3"
        Me.cbEMil3.Size = New System.Drawing.Size(15, 14)
        Me.cbEMil3.TabIndex = 242
        Me.cbEMil3.UseVisualStyleBackColor = True
        '
        'cbEMil1
        '
        Me.cbEMil1.AutoSize = True
        Me.cbEMil1.Location = New System.Drawing.Point(329, 920)
        Me.cbEMil1.Name = "cbEMil1"
        Me.cbEMil1.Size = New System.Drawing.Size(15, 14)
        Me.cbEMil1.TabIndex = 240
        Me.cbEMil1.UseVisualStyleBackColor = True
        '
        'cbEMilNOB
        '
        Me.cbEMilNOB.AutoSize = True
        Me.cbEMilNOB.Location = New System.Drawing.Point(230, 920)
        Me.cbEMilNOB.Name = "cbEMilNOB"
        Me.cbEMilNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbEMilNOB.TabIndex = 239
        Me.cbEMilNOB.UseVisualStyleBackColor = True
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
        'tabEBack
        '
        Me.tabEBack.AutoScroll = True
        Me.tabEBack.BackColor = System.Drawing.Color.White
        Me.tabEBack.Controls.Add(Me.LineShape44)
        Me.tabEBack.Controls.Add(Me.tbERate2)
        Me.tabEBack.Controls.Add(Me.tbEDesig2)
        Me.tabEBack.Controls.Add(Me.tbEName2)
        Me.tabEBack.Controls.Add(Me.tbESSN2)
        Me.tabEBack.Controls.Add(Me.Label383)
        Me.tabEBack.Controls.Add(Me.Label405)
        Me.tabEBack.Controls.Add(Me.Label406)
        Me.tabEBack.Controls.Add(Me.Label407)
        Me.tabEBack.Controls.Add(Me.Label409)
        Me.tabEBack.Controls.Add(Me.LineShape79)
        Me.tabEBack.Controls.Add(Me.LineShape47)
        Me.tabEBack.Controls.Add(Me.LineShape46)
        Me.tabEBack.Controls.Add(Me.LineShape45)
        Me.tabEBack.Controls.Add(Me.LineShape43)
        Me.tabEBack.Controls.Add(Me.Label278)
        Me.tabEBack.Controls.Add(Me.Label287)
        Me.tabEBack.Controls.Add(Me.Label291)
        Me.tabEBack.Controls.Add(Me.Label292)
        Me.tabEBack.Controls.Add(Me.Label296)
        Me.tabEBack.Controls.Add(Me.Label303)
        Me.tabEBack.Controls.Add(Me.Label309)
        Me.tabEBack.Controls.Add(Me.Label313)
        Me.tabEBack.Controls.Add(Me.Label314)
        Me.tabEBack.Controls.Add(Me.Label320)
        Me.tabEBack.Controls.Add(Me.Label329)
        Me.tabEBack.Controls.Add(Me.Label338)
        Me.tabEBack.Controls.Add(Me.Label344)
        Me.tabEBack.Controls.Add(Me.Label346)
        Me.tabEBack.Controls.Add(Me.Label349)
        Me.tabEBack.Controls.Add(Me.Label354)
        Me.tabEBack.Controls.Add(Me.Label356)
        Me.tabEBack.Controls.Add(Me.Label360)
        Me.tabEBack.Controls.Add(Me.Label14)
        Me.tabEBack.Controls.Add(Me.Label16)
        Me.tabEBack.Controls.Add(Me.cbETeam5)
        Me.tabEBack.Controls.Add(Me.cbETeam2)
        Me.tabEBack.Controls.Add(Me.cbETeam4)
        Me.tabEBack.Controls.Add(Me.cbETeam3)
        Me.tabEBack.Controls.Add(Me.cbETeam1)
        Me.tabEBack.Controls.Add(Me.cbETeamNOB)
        Me.tabEBack.Controls.Add(Me.cbELead5)
        Me.tabEBack.Controls.Add(Me.cbELead2)
        Me.tabEBack.Controls.Add(Me.cbELead4)
        Me.tabEBack.Controls.Add(Me.cbELead3)
        Me.tabEBack.Controls.Add(Me.cbELead1)
        Me.tabEBack.Controls.Add(Me.cbELeadNOB)
        Me.tabEBack.Controls.Add(Me.Label111)
        Me.tabEBack.Controls.Add(Me.tbERecommendB)
        Me.tabEBack.Controls.Add(Me.tbERecommendA)
        Me.tabEBack.Controls.Add(Me.tbEIndTraitAvg)
        Me.tabEBack.Controls.Add(Me.Label121)
        Me.tabEBack.Controls.Add(Me.Label126)
        Me.tabEBack.Controls.Add(Me.Label124)
        Me.tabEBack.Controls.Add(Me.Label128)
        Me.tabEBack.Controls.Add(Me.Label129)
        Me.tabEBack.Controls.Add(Me.Label131)
        Me.tabEBack.Controls.Add(Me.Label132)
        Me.tabEBack.Controls.Add(Me.Label135)
        Me.tabEBack.Controls.Add(Me.Label134)
        Me.tabEBack.Controls.Add(Me.cbEStatementNo)
        Me.tabEBack.Controls.Add(Me.cbEStatementYes)
        Me.tabEBack.Controls.Add(Me.Label147)
        Me.tabEBack.Controls.Add(Me.cbERetentionNo)
        Me.tabEBack.Controls.Add(Me.cbERetentionYes)
        Me.tabEBack.Controls.Add(Me.Label145)
        Me.tabEBack.Controls.Add(Me.Label143)
        Me.tabEBack.Controls.Add(Me.Label141)
        Me.tabEBack.Controls.Add(Me.Label140)
        Me.tabEBack.Controls.Add(Me.Label139)
        Me.tabEBack.Controls.Add(Me.Label137)
        Me.tabEBack.Controls.Add(Me.Label136)
        Me.tabEBack.Controls.Add(Me.Label148)
        Me.tabEBack.Controls.Add(Me.Label155)
        Me.tabEBack.Controls.Add(Me.Label154)
        Me.tabEBack.Controls.Add(Me.Label153)
        Me.tabEBack.Controls.Add(Me.Label152)
        Me.tabEBack.Controls.Add(Me.Label151)
        Me.tabEBack.Controls.Add(Me.Label150)
        Me.tabEBack.Controls.Add(Me.Label149)
        Me.tabEBack.Controls.Add(Me.dteERaterDate)
        Me.tabEBack.Controls.Add(Me.tbERater)
        Me.tabEBack.Controls.Add(Me.tbEComments)
        Me.tabEBack.Controls.Add(Me.cbEPromRecEP)
        Me.tabEBack.Controls.Add(Me.cbEPromRecMP)
        Me.tabEBack.Controls.Add(Me.cbEPromRecProm)
        Me.tabEBack.Controls.Add(Me.cbEPromRecProg)
        Me.tabEBack.Controls.Add(Me.cbEPromRecSP)
        Me.tabEBack.Controls.Add(Me.cbEPromRecNOB)
        Me.tabEBack.Controls.Add(Me.tbEQualifications)
        Me.tabEBack.Controls.Add(Me.tbESumGrpAvg)
        Me.tabEBack.Controls.Add(Me.dteESeniorRaterDate)
        Me.tabEBack.Controls.Add(Me.tbESeniorRater)
        Me.tabEBack.Controls.Add(Me.tbERSAddress)
        Me.tabEBack.Controls.Add(Me.tbESummaryEP)
        Me.tabEBack.Controls.Add(Me.tbESummaryMP)
        Me.tabEBack.Controls.Add(Me.tbESummaryProm)
        Me.tabEBack.Controls.Add(Me.tbESummaryProg)
        Me.tabEBack.Controls.Add(Me.tbESummarySP)
        Me.tabEBack.Controls.Add(Me.tbERSInfo)
        Me.tabEBack.Controls.Add(Me.lblBlock43)
        Me.tabEBack.Controls.Add(Me.coECommentsPitch)
        Me.tabEBack.Controls.Add(Me.lblBlock44)
        Me.tabEBack.Controls.Add(Me.LineShape76)
        Me.tabEBack.Controls.Add(Me.LineShape75)
        Me.tabEBack.Controls.Add(Me.LineShape74)
        Me.tabEBack.Controls.Add(Me.LineShape73)
        Me.tabEBack.Controls.Add(Me.LineShape72)
        Me.tabEBack.Controls.Add(Me.LineShape71)
        Me.tabEBack.Controls.Add(Me.LineShape70)
        Me.tabEBack.Controls.Add(Me.LineShape69)
        Me.tabEBack.Controls.Add(Me.LineShape68)
        Me.tabEBack.Controls.Add(Me.LineShape67)
        Me.tabEBack.Controls.Add(Me.LineShape66)
        Me.tabEBack.Controls.Add(Me.LineShape65)
        Me.tabEBack.Controls.Add(Me.LineShape64)
        Me.tabEBack.Controls.Add(Me.LineShape63)
        Me.tabEBack.Controls.Add(Me.LineShape62)
        Me.tabEBack.Controls.Add(Me.Label212)
        Me.tabEBack.Controls.Add(Me.Label222)
        Me.tabEBack.Controls.Add(Me.Label234)
        Me.tabEBack.Controls.Add(Me.Label238)
        Me.tabEBack.Controls.Add(Me.Label239)
        Me.tabEBack.Controls.Add(Me.Label248)
        Me.tabEBack.Controls.Add(Me.Label249)
        Me.tabEBack.Controls.Add(Me.Label258)
        Me.tabEBack.Controls.Add(Me.Label261)
        Me.tabEBack.Controls.Add(Me.Label262)
        Me.tabEBack.Controls.Add(Me.Label270)
        Me.tabEBack.Controls.Add(Me.Label271)
        Me.tabEBack.Controls.Add(Me.LineShape61)
        Me.tabEBack.Controls.Add(Me.LineShape60)
        Me.tabEBack.Controls.Add(Me.LineShape59)
        Me.tabEBack.Controls.Add(Me.LineShape58)
        Me.tabEBack.Controls.Add(Me.LineShape57)
        Me.tabEBack.Controls.Add(Me.LineShape56)
        Me.tabEBack.Controls.Add(Me.LineShape55)
        Me.tabEBack.Controls.Add(Me.LineShape54)
        Me.tabEBack.Controls.Add(Me.LineShape53)
        Me.tabEBack.Controls.Add(Me.LineShape52)
        Me.tabEBack.Controls.Add(Me.LineShape51)
        Me.tabEBack.Controls.Add(Me.LineShape50)
        Me.tabEBack.Controls.Add(Me.LineShape49)
        Me.tabEBack.Controls.Add(Me.LineShape48)
        Me.tabEBack.Controls.Add(Me.Label3)
        Me.tabEBack.Controls.Add(Me.TextBox2)
        Me.tabEBack.Controls.Add(Me.lblBlock51Phone)
        Me.tabEBack.Controls.Add(Me.mbERSPhone)
        Me.tabEBack.Controls.Add(Me.coERSState)
        Me.tabEBack.Controls.Add(Me.mbERSZipCd)
        Me.tabEBack.Controls.Add(Me.tbERSCity)
        Me.tabEBack.Controls.Add(Me.tbERSAddress2)
        Me.tabEBack.Controls.Add(Me.tbERSAddress1)
        Me.tabEBack.Location = New System.Drawing.Point(4, 22)
        Me.tabEBack.Name = "tabEBack"
        Me.tabEBack.Size = New System.Drawing.Size(999, 489)
        Me.tabEBack.TabIndex = 1
        Me.tabEBack.Text = "Back Page"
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
        'tbERate2
        '
        Me.tbERate2.BackColor = System.Drawing.SystemColors.Window
        Me.tbERate2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbERate2.Enabled = False
        Me.tbERate2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERate2.Location = New System.Drawing.Point(567, 57)
        Me.tbERate2.MaxLength = 5
        Me.tbERate2.Name = "tbERate2"
        Me.tbERate2.ReadOnly = True
        Me.tbERate2.Size = New System.Drawing.Size(107, 19)
        Me.tbERate2.TabIndex = 6
        Me.tbERate2.TabStop = False
        '
        'tbEDesig2
        '
        Me.tbEDesig2.BackColor = System.Drawing.SystemColors.Window
        Me.tbEDesig2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbEDesig2.Enabled = False
        Me.tbEDesig2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEDesig2.Location = New System.Drawing.Point(680, 57)
        Me.tbEDesig2.MaxLength = 12
        Me.tbEDesig2.Name = "tbEDesig2"
        Me.tbEDesig2.ReadOnly = True
        Me.tbEDesig2.Size = New System.Drawing.Size(131, 19)
        Me.tbEDesig2.TabIndex = 9
        Me.tbEDesig2.TabStop = False
        '
        'tbEName2
        '
        Me.tbEName2.BackColor = System.Drawing.SystemColors.Window
        Me.tbEName2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbEName2.Enabled = False
        Me.tbEName2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEName2.Location = New System.Drawing.Point(15, 57)
        Me.tbEName2.MaxLength = 27
        Me.tbEName2.Name = "tbEName2"
        Me.tbEName2.ReadOnly = True
        Me.tbEName2.Size = New System.Drawing.Size(468, 19)
        Me.tbEName2.TabIndex = 3
        Me.tbEName2.TabStop = False
        '
        'tbESSN2
        '
        Me.tbESSN2.BackColor = System.Drawing.SystemColors.Window
        Me.tbESSN2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbESSN2.Enabled = False
        Me.tbESSN2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESSN2.Location = New System.Drawing.Point(820, 57)
        Me.tbESSN2.Mask = "000-00-0000"
        Me.tbESSN2.Name = "tbESSN2"
        Me.tbESSN2.ReadOnly = True
        Me.tbESSN2.Size = New System.Drawing.Size(124, 19)
        Me.tbESSN2.TabIndex = 12
        Me.tbESSN2.TabStop = False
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
        Me.Label406.Text = "2. Rate/Rating"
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
        Me.Label409.Text = "Evaluation && Counseling Record (E1-E6) (con't)"
        '
        'LineShape79
        '
        Me.LineShape79.BackColor = System.Drawing.Color.Black
        Me.LineShape79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape79.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape79.Location = New System.Drawing.Point(958, 35)
        Me.LineShape79.Name = "LineShape79"
        Me.LineShape79.Size = New System.Drawing.Size(2, 1280)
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
        Me.Label278.Location = New System.Drawing.Point(808, 959)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(59, 14)
        Me.Label278.TabIndex = 99
        Me.Label278.Text = "Recommended"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label287.Location = New System.Drawing.Point(646, 1009)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(114, 14)
        Me.Label287.TabIndex = 100
        Me.Label287.Text = "Summary Group Average:"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label291.Location = New System.Drawing.Point(4, 1039)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(584, 28)
        Me.Label291.TabIndex = 103
        Me.Label291.Text = "49. Signature of Senior Rater (Typed Name && Rate/Rank): I have reviewed the evaluation of this member against these" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "performance standards and have provided written explanation to support the marks of 1.0 and 5.0."
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label292.Location = New System.Drawing.Point(700, 1073)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(29, 14)
        Me.Label292.TabIndex = 105
        Me.Label292.Text = "Date:"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(5, 20)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(0, 13)
        Me.Label296.TabIndex = 138
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(5, 20)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(0, 13)
        Me.Label303.TabIndex = 139
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(5, 20)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(0, 13)
        Me.Label309.TabIndex = 140
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(5, 20)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(0, 13)
        Me.Label313.TabIndex = 141
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(5, 20)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(0, 13)
        Me.Label314.TabIndex = 142
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(5, 20)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(0, 13)
        Me.Label320.TabIndex = 143
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(5, 20)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(0, 13)
        Me.Label329.TabIndex = 144
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(5, 20)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(0, 13)
        Me.Label338.TabIndex = 145
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(5, 20)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(0, 13)
        Me.Label344.TabIndex = 146
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(5, 20)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(0, 13)
        Me.Label346.TabIndex = 147
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(5, 20)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(0, 13)
        Me.Label349.TabIndex = 148
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(5, 20)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(0, 13)
        Me.Label354.TabIndex = 149
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(5, 20)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(0, 13)
        Me.Label356.TabIndex = 150
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(5, 20)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(0, 13)
        Me.Label360.TabIndex = 151
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label14.Location = New System.Drawing.Point(657, 1265)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 16)
        Me.Label14.TabIndex = 131
        Me.Label14.Text = "Phone:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 1293)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 14)
        Me.Label16.TabIndex = 122
        Me.Label16.Text = "Signature"
        '
        'cbETeam5
        '
        Me.cbETeam5.AutoSize = True
        Me.cbETeam5.Location = New System.Drawing.Point(882, 147)
        Me.cbETeam5.Name = "cbETeam5"
        Me.cbETeam5.Size = New System.Drawing.Size(15, 14)
        Me.cbETeam5.TabIndex = 35
        Me.cbETeam5.UseVisualStyleBackColor = True
        '
        'cbETeam2
        '
        Me.cbETeam2.AutoSize = True
        Me.cbETeam2.Location = New System.Drawing.Point(467, 147)
        Me.cbETeam2.Name = "cbETeam2"
        Me.cbETeam2.Size = New System.Drawing.Size(15, 14)
        Me.cbETeam2.TabIndex = 32
        Me.cbETeam2.UseVisualStyleBackColor = True
        '
        'cbETeam4
        '
        Me.cbETeam4.AutoSize = True
        Me.cbETeam4.Location = New System.Drawing.Point(743, 147)
        Me.cbETeam4.Name = "cbETeam4"
        Me.cbETeam4.Size = New System.Drawing.Size(15, 14)
        Me.cbETeam4.TabIndex = 34
        Me.cbETeam4.UseVisualStyleBackColor = True
        '
        'cbETeam3
        '
        Me.cbETeam3.AutoSize = True
        Me.cbETeam3.Location = New System.Drawing.Point(605, 147)
        Me.cbETeam3.Name = "cbETeam3"
        Me.cbETeam3.Size = New System.Drawing.Size(15, 14)
        Me.cbETeam3.TabIndex = 33
        Me.cbETeam3.UseVisualStyleBackColor = True
        '
        'cbETeam1
        '
        Me.cbETeam1.AutoSize = True
        Me.cbETeam1.Location = New System.Drawing.Point(329, 147)
        Me.cbETeam1.Name = "cbETeam1"
        Me.cbETeam1.Size = New System.Drawing.Size(15, 14)
        Me.cbETeam1.TabIndex = 31
        Me.cbETeam1.UseVisualStyleBackColor = True
        '
        'cbETeamNOB
        '
        Me.cbETeamNOB.AutoSize = True
        Me.cbETeamNOB.Location = New System.Drawing.Point(230, 147)
        Me.cbETeamNOB.Name = "cbETeamNOB"
        Me.cbETeamNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbETeamNOB.TabIndex = 30
        Me.cbETeamNOB.UseVisualStyleBackColor = True
        '
        'cbELead5
        '
        Me.cbELead5.AutoSize = True
        Me.cbELead5.Location = New System.Drawing.Point(882, 209)
        Me.cbELead5.Name = "cbELead5"
        Me.cbELead5.Size = New System.Drawing.Size(15, 14)
        Me.cbELead5.TabIndex = 44
        Me.cbELead5.UseVisualStyleBackColor = True
        '
        'cbELead2
        '
        Me.cbELead2.AutoSize = True
        Me.cbELead2.Location = New System.Drawing.Point(467, 209)
        Me.cbELead2.Name = "cbELead2"
        Me.cbELead2.Size = New System.Drawing.Size(15, 14)
        Me.cbELead2.TabIndex = 41
        Me.cbELead2.UseVisualStyleBackColor = True
        '
        'cbELead4
        '
        Me.cbELead4.AutoSize = True
        Me.cbELead4.Location = New System.Drawing.Point(743, 209)
        Me.cbELead4.Name = "cbELead4"
        Me.cbELead4.Size = New System.Drawing.Size(15, 14)
        Me.cbELead4.TabIndex = 43
        Me.cbELead4.UseVisualStyleBackColor = True
        '
        'cbELead3
        '
        Me.cbELead3.AutoSize = True
        Me.cbELead3.Location = New System.Drawing.Point(605, 209)
        Me.cbELead3.Name = "cbELead3"
        Me.cbELead3.Size = New System.Drawing.Size(15, 14)
        Me.cbELead3.TabIndex = 42
        Me.cbELead3.UseVisualStyleBackColor = True
        '
        'cbELead1
        '
        Me.cbELead1.AutoSize = True
        Me.cbELead1.Location = New System.Drawing.Point(329, 209)
        Me.cbELead1.Name = "cbELead1"
        Me.cbELead1.Size = New System.Drawing.Size(15, 14)
        Me.cbELead1.TabIndex = 40
        Me.cbELead1.UseVisualStyleBackColor = True
        '
        'cbELeadNOB
        '
        Me.cbELeadNOB.AutoSize = True
        Me.cbELeadNOB.Location = New System.Drawing.Point(230, 209)
        Me.cbELeadNOB.Name = "cbELeadNOB"
        Me.cbELeadNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbELeadNOB.TabIndex = 39
        Me.cbELeadNOB.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(5, 1323)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(179, 13)
        Me.Label111.TabIndex = 136
        Me.Label111.Text = "NAVPERS 1616/26 (REV 05-2025)"
        '
        'tbERecommendB
        '
        Me.tbERecommendB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERecommendB.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERecommendB.Location = New System.Drawing.Point(560, 283)
        Me.tbERecommendB.MaxLength = 20
        Me.tbERecommendB.Multiline = True
        Me.tbERecommendB.Name = "tbERecommendB"
        Me.tbERecommendB.Size = New System.Drawing.Size(212, 44)
        Me.tbERecommendB.TabIndex = 58
        '
        'tbERecommendA
        '
        Me.tbERecommendA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERecommendA.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERecommendA.Location = New System.Drawing.Point(330, 283)
        Me.tbERecommendA.MaxLength = 20
        Me.tbERecommendA.Multiline = True
        Me.tbERecommendA.Name = "tbERecommendA"
        Me.tbERecommendA.Size = New System.Drawing.Size(212, 44)
        Me.tbERecommendA.TabIndex = 57
        '
        'tbEIndTraitAvg
        '
        Me.tbEIndTraitAvg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEIndTraitAvg.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbEIndTraitAvg.Location = New System.Drawing.Point(230, 273)
        Me.tbEIndTraitAvg.Name = "tbEIndTraitAvg"
        Me.tbEIndTraitAvg.Size = New System.Drawing.Size(55, 26)
        Me.tbEIndTraitAvg.TabIndex = 54
        Me.tbEIndTraitAvg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(3, 399)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(878, 14)
        Me.Label121.TabIndex = 65
        Me.Label121.Text = "43. COMMENTS ON PERFORMANCE: * All 1.0 marks, three 2.0 marks, and 2.0 marks in Block 35 must be specifically substantiated in comments. Comments must be verifiable." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Font must be 10 or 12 pitch (10 or 12 point) only. Use upper and lower case."
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(4, 979)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(73, 14)
        Me.Label126.TabIndex = 81
        Me.Label126.Text = "45. INDIVIDUAL"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label124.Location = New System.Drawing.Point(150, 934)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(210, 15)
        Me.Label124.TabIndex = 74
        Me.Label124.Text = "PROMOTION RECOMMENDATION"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label128.Location = New System.Drawing.Point(23, 97)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(123, 15)
        Me.Label128.TabIndex = 20
        Me.Label128.Text = "PERFORMANCE TRAITS"
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label129.Location = New System.Drawing.Point(209, 89)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(56, 28)
        Me.Label129.TabIndex = 21
        Me.Label129.Text = "NOB"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label131.Location = New System.Drawing.Point(269, 89)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(134, 28)
        Me.Label131.TabIndex = 22
        Me.Label131.Text = "1.0*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Below Standards"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(4, 1110)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(239, 42)
        Me.Label132.TabIndex = 108
        Me.Label132.Text = "51. Signature of individual evaluated. ""I have seen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this report, been apprised of my performance, and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "understand my right to make a statement."""
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(380, 1110)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(79, 42)
        Me.Label135.TabIndex = 112
        Me.Label135.Text = "I do not intend " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to submit a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "statement."
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(266, 1110)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(59, 42)
        Me.Label134.TabIndex = 110
        Me.Label134.Text = "I intend to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "submit a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "statement."
        '
        'cbEStatementNo
        '
        Me.cbEStatementNo.AutoSize = True
        Me.cbEStatementNo.Location = New System.Drawing.Point(467, 1129)
        Me.cbEStatementNo.Name = "cbEStatementNo"
        Me.cbEStatementNo.Size = New System.Drawing.Size(15, 14)
        Me.cbEStatementNo.TabIndex = 113
        Me.cbEStatementNo.UseVisualStyleBackColor = True
        '
        'cbEStatementYes
        '
        Me.cbEStatementYes.AutoSize = True
        Me.cbEStatementYes.Location = New System.Drawing.Point(344, 1129)
        Me.cbEStatementYes.Name = "cbEStatementYes"
        Me.cbEStatementYes.Size = New System.Drawing.Size(15, 14)
        Me.cbEStatementYes.TabIndex = 111
        Me.cbEStatementYes.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label147.Location = New System.Drawing.Point(683, 89)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(134, 28)
        Me.Label147.TabIndex = 25
        Me.Label147.Text = "4.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Above Standards"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbERetentionNo
        '
        Me.cbERetentionNo.AutoSize = True
        Me.cbERetentionNo.Location = New System.Drawing.Point(652, 959)
        Me.cbERetentionNo.Name = "cbERetentionNo"
        Me.cbERetentionNo.Size = New System.Drawing.Size(15, 14)
        Me.cbERetentionNo.TabIndex = 96
        Me.cbERetentionNo.UseVisualStyleBackColor = True
        '
        'cbERetentionYes
        '
        Me.cbERetentionYes.AutoSize = True
        Me.cbERetentionYes.Location = New System.Drawing.Point(790, 959)
        Me.cbERetentionYes.Name = "cbERetentionYes"
        Me.cbERetentionYes.Size = New System.Drawing.Size(15, 14)
        Me.cbERetentionYes.TabIndex = 98
        Me.cbERetentionYes.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label145.Location = New System.Drawing.Point(545, 89)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(134, 28)
        Me.Label145.TabIndex = 24
        Me.Label145.Text = "3.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Meets Standards"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.TopCenter
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(547, 957)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(76, 14)
        Me.Label143.TabIndex = 80
        Me.Label143.Text = "Early Promote"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(458, 957)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(74, 14)
        Me.Label141.TabIndex = 79
        Me.Label141.Text = "Must Promote"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(380, 957)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(61, 14)
        Me.Label140.TabIndex = 78
        Me.Label140.Text = "Promotable"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(295, 957)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(60, 14)
        Me.Label139.TabIndex = 77
        Me.Label139.Text = "Progressing"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(181, 957)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(102, 14)
        Me.Label137.TabIndex = 76
        Me.Label137.Text = "Significant Problems"
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label136.Location = New System.Drawing.Point(407, 89)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(134, 28)
        Me.Label136.TabIndex = 23
        Me.Label136.Text = "2.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Progressing"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(657, 1171)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(234, 14)
        Me.Label148.TabIndex = 125
        Me.Label148.Text = "48. Reporting Senior Address"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(500, 1293)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(32, 14)
        Me.Label155.TabIndex = 123
        Me.Label155.Text = "Date:"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(502, 1199)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(32, 14)
        Me.Label154.TabIndex = 117
        Me.Label154.Text = "Date:"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(4, 1222)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(484, 14)
        Me.Label153.TabIndex = 119
        Me.Label153.Text = "52. Typed name, grade, command, UIC and signature of Regular Reporting Senior on Concurrent Report"
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label152.Location = New System.Drawing.Point(5, 127)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(198, 28)
        Me.Label152.TabIndex = 28
        Me.Label152.Text = "38. TEAMWORK:"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(4, 1170)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(161, 14)
        Me.Label151.TabIndex = 116
        Me.Label151.Text = "50. Signature of Reporting Senior"
        '
        'Label150
        '
        Me.Label150.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label150.Location = New System.Drawing.Point(821, 89)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(136, 28)
        Me.Label150.TabIndex = 26
        Me.Label150.Text = "5.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Greatly Exceeds Standards"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(824, 1138)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(32, 14)
        Me.Label149.TabIndex = 114
        Me.Label149.Text = "Date:"
        '
        'dteERaterDate
        '
        Me.dteERaterDate.CustomFormat = " "
        Me.dteERaterDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteERaterDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteERaterDate.Location = New System.Drawing.Point(740, 363)
        Me.dteERaterDate.Name = "dteERaterDate"
        Me.dteERaterDate.Size = New System.Drawing.Size(119, 26)
        Me.dteERaterDate.TabIndex = 63
        '
        'tbERater
        '
        Me.tbERater.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERater.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERater.Location = New System.Drawing.Point(10, 363)
        Me.tbERater.MaxLength = 18
        Me.tbERater.Name = "tbERater"
        Me.tbERater.Size = New System.Drawing.Size(253, 26)
        Me.tbERater.TabIndex = 61
        '
        'tbEComments
        '
        Me.tbEComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEComments.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEComments.Location = New System.Drawing.Point(8, 461)
        Me.tbEComments.Multiline = True
        Me.tbEComments.Name = "tbEComments"
        Me.tbEComments.Size = New System.Drawing.Size(925, 330)
        Me.tbEComments.TabIndex = 68
        '
        'cbEPromRecEP
        '
        Me.cbEPromRecEP.AutoSize = True
        Me.cbEPromRecEP.Location = New System.Drawing.Point(577, 979)
        Me.cbEPromRecEP.Name = "cbEPromRecEP"
        Me.cbEPromRecEP.Size = New System.Drawing.Size(15, 14)
        Me.cbEPromRecEP.TabIndex = 87
        Me.cbEPromRecEP.UseVisualStyleBackColor = True
        '
        'cbEPromRecMP
        '
        Me.cbEPromRecMP.AutoSize = True
        Me.cbEPromRecMP.Location = New System.Drawing.Point(485, 979)
        Me.cbEPromRecMP.Name = "cbEPromRecMP"
        Me.cbEPromRecMP.Size = New System.Drawing.Size(15, 14)
        Me.cbEPromRecMP.TabIndex = 86
        Me.cbEPromRecMP.UseVisualStyleBackColor = True
        '
        'cbEPromRecProm
        '
        Me.cbEPromRecProm.AutoSize = True
        Me.cbEPromRecProm.Location = New System.Drawing.Point(400, 979)
        Me.cbEPromRecProm.Name = "cbEPromRecProm"
        Me.cbEPromRecProm.Size = New System.Drawing.Size(15, 14)
        Me.cbEPromRecProm.TabIndex = 85
        Me.cbEPromRecProm.UseVisualStyleBackColor = True
        '
        'cbEPromRecProg
        '
        Me.cbEPromRecProg.AutoSize = True
        Me.cbEPromRecProg.Location = New System.Drawing.Point(318, 979)
        Me.cbEPromRecProg.Name = "cbEPromRecProg"
        Me.cbEPromRecProg.Size = New System.Drawing.Size(15, 14)
        Me.cbEPromRecProg.TabIndex = 84
        Me.cbEPromRecProg.UseVisualStyleBackColor = True
        '
        'cbEPromRecSP
        '
        Me.cbEPromRecSP.AutoSize = True
        Me.cbEPromRecSP.Location = New System.Drawing.Point(219, 979)
        Me.cbEPromRecSP.Name = "cbEPromRecSP"
        Me.cbEPromRecSP.Size = New System.Drawing.Size(15, 14)
        Me.cbEPromRecSP.TabIndex = 83
        Me.cbEPromRecSP.UseVisualStyleBackColor = True
        '
        'cbEPromRecNOB
        '
        Me.cbEPromRecNOB.AutoSize = True
        Me.cbEPromRecNOB.Location = New System.Drawing.Point(137, 979)
        Me.cbEPromRecNOB.Name = "cbEPromRecNOB"
        Me.cbEPromRecNOB.Size = New System.Drawing.Size(15, 14)
        Me.cbEPromRecNOB.TabIndex = 82
        Me.cbEPromRecNOB.UseVisualStyleBackColor = True
        '
        'tbEQualifications
        '
        Me.tbEQualifications.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEQualifications.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEQualifications.Location = New System.Drawing.Point(12, 879)
        Me.tbEQualifications.Multiline = True
        Me.tbEQualifications.Name = "tbEQualifications"
        Me.tbEQualifications.Size = New System.Drawing.Size(914, 44)
        Me.tbEQualifications.TabIndex = 72
        '
        'tbESumGrpAvg
        '
        Me.tbESumGrpAvg.BackColor = System.Drawing.SystemColors.Window
        Me.tbESumGrpAvg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESumGrpAvg.Enabled = False
        Me.tbESumGrpAvg.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.tbESumGrpAvg.Location = New System.Drawing.Point(780, 1003)
        Me.tbESumGrpAvg.Name = "tbESumGrpAvg"
        Me.tbESumGrpAvg.ReadOnly = True
        Me.tbESumGrpAvg.Size = New System.Drawing.Size(65, 26)
        Me.tbESumGrpAvg.TabIndex = 101
        Me.tbESumGrpAvg.TabStop = False
        Me.tbESumGrpAvg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dteESeniorRaterDate
        '
        Me.dteESeniorRaterDate.CustomFormat = " "
        Me.dteESeniorRaterDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteESeniorRaterDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteESeniorRaterDate.Location = New System.Drawing.Point(740, 1067)
        Me.dteESeniorRaterDate.Name = "dteESeniorRaterDate"
        Me.dteESeniorRaterDate.Size = New System.Drawing.Size(119, 26)
        Me.dteESeniorRaterDate.TabIndex = 106
        '
        'tbESeniorRater
        '
        Me.tbESeniorRater.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESeniorRater.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESeniorRater.Location = New System.Drawing.Point(10, 1067)
        Me.tbESeniorRater.MaxLength = 18
        Me.tbESeniorRater.Name = "tbESeniorRater"
        Me.tbESeniorRater.Size = New System.Drawing.Size(291, 26)
        Me.tbESeniorRater.TabIndex = 104
        '
        'tbERSAddress
        '
        Me.tbERSAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbERSAddress.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbERSAddress.Location = New System.Drawing.Point(752, 1171)
        Me.tbERSAddress.Multiline = True
        Me.tbERSAddress.Name = "tbERSAddress"
        Me.tbERSAddress.Size = New System.Drawing.Size(194, 133)
        Me.tbERSAddress.TabIndex = 134
        Me.tbERSAddress.TabStop = False
        Me.tbERSAddress.Visible = False
        '
        'tbESummaryEP
        '
        Me.tbESummaryEP.BackColor = System.Drawing.SystemColors.Window
        Me.tbESummaryEP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESummaryEP.Enabled = False
        Me.tbESummaryEP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESummaryEP.Location = New System.Drawing.Point(564, 1003)
        Me.tbESummaryEP.MaxLength = 3
        Me.tbESummaryEP.Name = "tbESummaryEP"
        Me.tbESummaryEP.ReadOnly = True
        Me.tbESummaryEP.Size = New System.Drawing.Size(40, 26)
        Me.tbESummaryEP.TabIndex = 93
        Me.tbESummaryEP.TabStop = False
        Me.tbESummaryEP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbESummaryMP
        '
        Me.tbESummaryMP.BackColor = System.Drawing.SystemColors.Window
        Me.tbESummaryMP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESummaryMP.Enabled = False
        Me.tbESummaryMP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESummaryMP.Location = New System.Drawing.Point(472, 1003)
        Me.tbESummaryMP.MaxLength = 3
        Me.tbESummaryMP.Multiline = True
        Me.tbESummaryMP.Name = "tbESummaryMP"
        Me.tbESummaryMP.ReadOnly = True
        Me.tbESummaryMP.Size = New System.Drawing.Size(40, 26)
        Me.tbESummaryMP.TabIndex = 92
        Me.tbESummaryMP.TabStop = False
        Me.tbESummaryMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbESummaryProm
        '
        Me.tbESummaryProm.BackColor = System.Drawing.SystemColors.Window
        Me.tbESummaryProm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESummaryProm.Enabled = False
        Me.tbESummaryProm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESummaryProm.Location = New System.Drawing.Point(387, 1003)
        Me.tbESummaryProm.MaxLength = 3
        Me.tbESummaryProm.Name = "tbESummaryProm"
        Me.tbESummaryProm.ReadOnly = True
        Me.tbESummaryProm.Size = New System.Drawing.Size(40, 26)
        Me.tbESummaryProm.TabIndex = 91
        Me.tbESummaryProm.TabStop = False
        Me.tbESummaryProm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbESummaryProg
        '
        Me.tbESummaryProg.BackColor = System.Drawing.SystemColors.Window
        Me.tbESummaryProg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESummaryProg.Enabled = False
        Me.tbESummaryProg.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESummaryProg.Location = New System.Drawing.Point(305, 1003)
        Me.tbESummaryProg.MaxLength = 3
        Me.tbESummaryProg.Name = "tbESummaryProg"
        Me.tbESummaryProg.ReadOnly = True
        Me.tbESummaryProg.Size = New System.Drawing.Size(40, 26)
        Me.tbESummaryProg.TabIndex = 90
        Me.tbESummaryProg.TabStop = False
        Me.tbESummaryProg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbESummarySP
        '
        Me.tbESummarySP.BackColor = System.Drawing.SystemColors.Window
        Me.tbESummarySP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbESummarySP.Enabled = False
        Me.tbESummarySP.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbESummarySP.Location = New System.Drawing.Point(206, 1003)
        Me.tbESummarySP.MaxLength = 3
        Me.tbESummarySP.Name = "tbESummarySP"
        Me.tbESummarySP.ReadOnly = True
        Me.tbESummarySP.Size = New System.Drawing.Size(40, 26)
        Me.tbESummarySP.TabIndex = 89
        Me.tbESummarySP.TabStop = False
        Me.tbESummarySP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbERSInfo
        '
        Me.tbERSInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSInfo.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERSInfo.Location = New System.Drawing.Point(3, 1239)
        Me.tbERSInfo.MaxLength = 80
        Me.tbERSInfo.Multiline = True
        Me.tbERSInfo.Name = "tbERSInfo"
        Me.tbERSInfo.Size = New System.Drawing.Size(640, 44)
        Me.tbERSInfo.TabIndex = 120
        '
        'lblBlock43
        '
        Me.lblBlock43.AutoSize = True
        Me.lblBlock43.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock43.ForeColor = System.Drawing.Color.Red
        Me.lblBlock43.Location = New System.Drawing.Point(140, 435)
        Me.lblBlock43.Name = "lblBlock43"
        Me.lblBlock43.Size = New System.Drawing.Size(370, 14)
        Me.lblBlock43.TabIndex = 67
        Me.lblBlock43.Text = "You are over the 18 Line limit for Block 43. Text over 18 lines will be truncated."
        Me.lblBlock43.Visible = False
        '
        'coECommentsPitch
        '
        Me.coECommentsPitch.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coECommentsPitch.FormattingEnabled = True
        Me.coECommentsPitch.Location = New System.Drawing.Point(8, 431)
        Me.coECommentsPitch.MaxLength = 8
        Me.coECommentsPitch.Name = "coECommentsPitch"
        Me.coECommentsPitch.Size = New System.Drawing.Size(117, 26)
        Me.coECommentsPitch.TabIndex = 66
        '
        'lblBlock44
        '
        Me.lblBlock44.AutoSize = True
        Me.lblBlock44.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock44.ForeColor = System.Drawing.Color.Red
        Me.lblBlock44.Location = New System.Drawing.Point(508, 859)
        Me.lblBlock44.Name = "lblBlock44"
        Me.lblBlock44.Size = New System.Drawing.Size(370, 14)
        Me.lblBlock44.TabIndex = 71
        Me.lblBlock44.Text = "You are over the 2 Line limit for Block 44. Text over 2 lines will be truncated."
        Me.lblBlock44.Visible = False
        '
        'LineShape76
        '
        Me.LineShape76.BackColor = System.Drawing.Color.Black
        Me.LineShape76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape76.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape76.Location = New System.Drawing.Point(0, 81)
        Me.LineShape76.Name = "LineShape76"
        Me.LineShape76.Size = New System.Drawing.Size(960, 4)
        Me.LineShape76.TabIndex = 157
        '
        'LineShape75
        '
        Me.LineShape75.BackColor = System.Drawing.Color.Black
        Me.LineShape75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape75.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape75.Location = New System.Drawing.Point(0, 81)
        Me.LineShape75.Name = "LineShape75"
        Me.LineShape75.Size = New System.Drawing.Size(960, 4)
        Me.LineShape75.TabIndex = 156
        '
        'LineShape74
        '
        Me.LineShape74.BackColor = System.Drawing.Color.Black
        Me.LineShape74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape74.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape74.Location = New System.Drawing.Point(0, 81)
        Me.LineShape74.Name = "LineShape74"
        Me.LineShape74.Size = New System.Drawing.Size(960, 4)
        Me.LineShape74.TabIndex = 155
        '
        'LineShape73
        '
        Me.LineShape73.BackColor = System.Drawing.Color.Black
        Me.LineShape73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape73.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape73.Location = New System.Drawing.Point(0, 81)
        Me.LineShape73.Name = "LineShape73"
        Me.LineShape73.Size = New System.Drawing.Size(960, 4)
        Me.LineShape73.TabIndex = 154
        '
        'LineShape72
        '
        Me.LineShape72.BackColor = System.Drawing.Color.Black
        Me.LineShape72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape72.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape72.Location = New System.Drawing.Point(0, 81)
        Me.LineShape72.Name = "LineShape72"
        Me.LineShape72.Size = New System.Drawing.Size(960, 4)
        Me.LineShape72.TabIndex = 153
        '
        'LineShape71
        '
        Me.LineShape71.BackColor = System.Drawing.Color.Black
        Me.LineShape71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape71.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape71.Location = New System.Drawing.Point(0, 81)
        Me.LineShape71.Name = "LineShape71"
        Me.LineShape71.Size = New System.Drawing.Size(960, 4)
        Me.LineShape71.TabIndex = 152
        '
        'LineShape70
        '
        Me.LineShape70.BackColor = System.Drawing.Color.Black
        Me.LineShape70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape70.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape70.Location = New System.Drawing.Point(0, 1315)
        Me.LineShape70.Name = "LineShape70"
        Me.LineShape70.Size = New System.Drawing.Size(960, 4)
        Me.LineShape70.TabIndex = 135
        '
        'LineShape69
        '
        Me.LineShape69.BackColor = System.Drawing.Color.Black
        Me.LineShape69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape69.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape69.Location = New System.Drawing.Point(653, 1165)
        Me.LineShape69.Name = "LineShape69"
        Me.LineShape69.Size = New System.Drawing.Size(2, 150)
        Me.LineShape69.TabIndex = 124
        '
        'LineShape68
        '
        Me.LineShape68.BackColor = System.Drawing.Color.Black
        Me.LineShape68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape68.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape68.Location = New System.Drawing.Point(1, 1286)
        Me.LineShape68.Name = "LineShape68"
        Me.LineShape68.Size = New System.Drawing.Size(652, 2)
        Me.LineShape68.TabIndex = 121
        '
        'LineShape67
        '
        Me.LineShape67.BackColor = System.Drawing.Color.Black
        Me.LineShape67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape67.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape67.Location = New System.Drawing.Point(1, 1216)
        Me.LineShape67.Name = "LineShape67"
        Me.LineShape67.Size = New System.Drawing.Size(652, 2)
        Me.LineShape67.TabIndex = 118
        '
        'LineShape66
        '
        Me.LineShape66.BackColor = System.Drawing.Color.Black
        Me.LineShape66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape66.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape66.Location = New System.Drawing.Point(0, 1163)
        Me.LineShape66.Name = "LineShape66"
        Me.LineShape66.Size = New System.Drawing.Size(960, 2)
        Me.LineShape66.TabIndex = 115
        '
        'LineShape65
        '
        Me.LineShape65.BackColor = System.Drawing.Color.Black
        Me.LineShape65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape65.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape65.Location = New System.Drawing.Point(253, 1101)
        Me.LineShape65.Name = "LineShape65"
        Me.LineShape65.Size = New System.Drawing.Size(2, 62)
        Me.LineShape65.TabIndex = 109
        '
        'LineShape64
        '
        Me.LineShape64.BackColor = System.Drawing.Color.Black
        Me.LineShape64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape64.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape64.Location = New System.Drawing.Point(0, 1099)
        Me.LineShape64.Name = "LineShape64"
        Me.LineShape64.Size = New System.Drawing.Size(960, 2)
        Me.LineShape64.TabIndex = 107
        '
        'LineShape63
        '
        Me.LineShape63.BackColor = System.Drawing.Color.Black
        Me.LineShape63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape63.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape63.Location = New System.Drawing.Point(0, 1035)
        Me.LineShape63.Name = "LineShape63"
        Me.LineShape63.Size = New System.Drawing.Size(960, 2)
        Me.LineShape63.TabIndex = 102
        '
        'LineShape62
        '
        Me.LineShape62.BackColor = System.Drawing.Color.Black
        Me.LineShape62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape62.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape62.Location = New System.Drawing.Point(640, 929)
        Me.LineShape62.Name = "LineShape62"
        Me.LineShape62.Size = New System.Drawing.Size(2, 106)
        Me.LineShape62.TabIndex = 94
        '
        'Label212
        '
        Me.Label212.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label212.Location = New System.Drawing.Point(5, 155)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(198, 26)
        Me.Label212.TabIndex = 29
        Me.Label212.Text = "Contributions to team building and team results"
        '
        'Label222
        '
        Me.Label222.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label222.Location = New System.Drawing.Point(5, 189)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(198, 28)
        Me.Label222.TabIndex = 37
        Me.Label222.Text = "39. LEADERSHIP:"
        '
        'Label234
        '
        Me.Label234.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label234.Location = New System.Drawing.Point(5, 217)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(198, 26)
        Me.Label234.TabIndex = 38
        Me.Label234.Text = "Organizing, motivating and developing others to accomplish goals"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label238.Location = New System.Drawing.Point(4, 251)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(129, 14)
        Me.Label238.TabIndex = 52
        Me.Label238.Text = "40. Individual Trait Avg."
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label239.Location = New System.Drawing.Point(4, 269)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(164, 28)
        Me.Label239.TabIndex = 53
        Me.Label239.Text = "Total of trait scores divided by" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "number of graded traits."
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label248.Location = New System.Drawing.Point(324, 251)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(609, 28)
        Me.Label248.TabIndex = 56
        Me.Label248.Text = "41. I recommend this individual for (maximum of two): Assignment in Rating, Sea Special Programs, Shore Special Programs," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Commissioning Programs, Special Warfare Programs, Rating Instructor Duty, Other. (Be specific)"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label249.Location = New System.Drawing.Point(4, 335)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(599, 28)
        Me.Label249.TabIndex = 60
        Me.Label249.Text = "42. Signature of Rater (Typed Name && Rating): I have evaluated this member against the above performance standards and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have forwarded written explanation of marks 1.0 and 5.0."
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label258.Location = New System.Drawing.Point(700, 369)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(29, 14)
        Me.Label258.TabIndex = 62
        Me.Label258.Text = "Date:"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label261.Location = New System.Drawing.Point(3, 859)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(509, 14)
        Me.Label261.TabIndex = 70
        Me.Label261.Text = "44. QUALIFICATIONS/ACHIEVEMENTS - Education, awards, community involvement, etc., during this period."
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label262.Location = New System.Drawing.Point(134, 957)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(19, 14)
        Me.Label262.TabIndex = 75
        Me.Label262.Text = "NOB"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label270.Location = New System.Drawing.Point(646, 935)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(74, 14)
        Me.Label270.TabIndex = 95
        Me.Label270.Text = "47. Retention:"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label271.Location = New System.Drawing.Point(670, 959)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(79, 14)
        Me.Label271.TabIndex = 97
        Me.Label271.Text = "Not Recommended"
        '
        'LineShape61
        '
        Me.LineShape61.BackColor = System.Drawing.Color.Black
        Me.LineShape61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape61.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape61.Location = New System.Drawing.Point(0, 929)
        Me.LineShape61.Name = "LineShape61"
        Me.LineShape61.Size = New System.Drawing.Size(960, 2)
        Me.LineShape61.TabIndex = 73
        '
        'LineShape60
        '
        Me.LineShape60.BackColor = System.Drawing.Color.Black
        Me.LineShape60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape60.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape60.Location = New System.Drawing.Point(0, 855)
        Me.LineShape60.Name = "LineShape60"
        Me.LineShape60.Size = New System.Drawing.Size(960, 2)
        Me.LineShape60.TabIndex = 69
        '
        'LineShape59
        '
        Me.LineShape59.BackColor = System.Drawing.Color.Black
        Me.LineShape59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape59.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape59.Location = New System.Drawing.Point(0, 395)
        Me.LineShape59.Name = "LineShape59"
        Me.LineShape59.Size = New System.Drawing.Size(960, 2)
        Me.LineShape59.TabIndex = 64
        '
        'LineShape58
        '
        Me.LineShape58.BackColor = System.Drawing.Color.Black
        Me.LineShape58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape58.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape58.Location = New System.Drawing.Point(0, 331)
        Me.LineShape58.Name = "LineShape58"
        Me.LineShape58.Size = New System.Drawing.Size(960, 2)
        Me.LineShape58.TabIndex = 59
        '
        'LineShape57
        '
        Me.LineShape57.BackColor = System.Drawing.Color.Black
        Me.LineShape57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape57.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape57.Location = New System.Drawing.Point(320, 247)
        Me.LineShape57.Name = "LineShape57"
        Me.LineShape57.Size = New System.Drawing.Size(2, 84)
        Me.LineShape57.TabIndex = 55
        '
        'LineShape56
        '
        Me.LineShape56.BackColor = System.Drawing.Color.Black
        Me.LineShape56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape56.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape56.Location = New System.Drawing.Point(819, 85)
        Me.LineShape56.Name = "LineShape56"
        Me.LineShape56.Size = New System.Drawing.Size(2, 162)
        Me.LineShape56.TabIndex = 51
        '
        'LineShape55
        '
        Me.LineShape55.BackColor = System.Drawing.Color.Black
        Me.LineShape55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape55.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape55.Location = New System.Drawing.Point(681, 85)
        Me.LineShape55.Name = "LineShape55"
        Me.LineShape55.Size = New System.Drawing.Size(2, 162)
        Me.LineShape55.TabIndex = 50
        '
        'LineShape54
        '
        Me.LineShape54.BackColor = System.Drawing.Color.Black
        Me.LineShape54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape54.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape54.Location = New System.Drawing.Point(543, 85)
        Me.LineShape54.Name = "LineShape54"
        Me.LineShape54.Size = New System.Drawing.Size(2, 162)
        Me.LineShape54.TabIndex = 49
        '
        'LineShape53
        '
        Me.LineShape53.BackColor = System.Drawing.Color.Black
        Me.LineShape53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape53.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape53.Location = New System.Drawing.Point(405, 85)
        Me.LineShape53.Name = "LineShape53"
        Me.LineShape53.Size = New System.Drawing.Size(2, 162)
        Me.LineShape53.TabIndex = 48
        '
        'LineShape52
        '
        Me.LineShape52.BackColor = System.Drawing.Color.Black
        Me.LineShape52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape52.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape52.Location = New System.Drawing.Point(267, 85)
        Me.LineShape52.Name = "LineShape52"
        Me.LineShape52.Size = New System.Drawing.Size(2, 162)
        Me.LineShape52.TabIndex = 47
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
        Me.Label3.Location = New System.Drawing.Point(4, 1009)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 14)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "46. SUMMARY"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox2.Location = New System.Drawing.Point(318, 1323)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(269, 13)
        Me.TextBox2.TabIndex = 137
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "CUI When Filled In - Previous Editions are Obsolete"
        '
        'lblBlock51Phone
        '
        Me.lblBlock51Phone.AutoSize = True
        Me.lblBlock51Phone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock51Phone.ForeColor = System.Drawing.Color.Red
        Me.lblBlock51Phone.Location = New System.Drawing.Point(820, 1269)
        Me.lblBlock51Phone.Name = "lblBlock51Phone"
        Me.lblBlock51Phone.Size = New System.Drawing.Size(111, 14)
        Me.lblBlock51Phone.TabIndex = 133
        Me.lblBlock51Phone.Text = "Invalid Phone Number"
        Me.lblBlock51Phone.Visible = False
        '
        'mbERSPhone
        '
        Me.mbERSPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbERSPhone.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbERSPhone.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbERSPhone.Location = New System.Drawing.Point(714, 1260)
        Me.mbERSPhone.Mask = "999-000-0000"
        Me.mbERSPhone.Name = "mbERSPhone"
        Me.mbERSPhone.Size = New System.Drawing.Size(88, 23)
        Me.mbERSPhone.TabIndex = 132
        Me.mbERSPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'coERSState
        '
        Me.coERSState.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.coERSState.Location = New System.Drawing.Point(813, 1235)
        Me.coERSState.MaxLength = 2
        Me.coERSState.Name = "coERSState"
        Me.coERSState.Size = New System.Drawing.Size(49, 23)
        Me.coERSState.TabIndex = 129
        '
        'mbERSZipCd
        '
        Me.mbERSZipCd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbERSZipCd.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbERSZipCd.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbERSZipCd.Location = New System.Drawing.Point(868, 1235)
        Me.mbERSZipCd.Mask = "00000-9999"
        Me.mbERSZipCd.Name = "mbERSZipCd"
        Me.mbERSZipCd.Size = New System.Drawing.Size(85, 23)
        Me.mbERSZipCd.TabIndex = 130
        Me.mbERSZipCd.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbERSCity
        '
        Me.tbERSCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSCity.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbERSCity.Location = New System.Drawing.Point(657, 1235)
        Me.tbERSCity.MaxLength = 15
        Me.tbERSCity.Name = "tbERSCity"
        Me.tbERSCity.Size = New System.Drawing.Size(150, 23)
        Me.tbERSCity.TabIndex = 128
        '
        'tbERSAddress2
        '
        Me.tbERSAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSAddress2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbERSAddress2.Location = New System.Drawing.Point(657, 1211)
        Me.tbERSAddress2.MaxLength = 30
        Me.tbERSAddress2.Name = "tbERSAddress2"
        Me.tbERSAddress2.Size = New System.Drawing.Size(300, 23)
        Me.tbERSAddress2.TabIndex = 127
        '
        'tbERSAddress1
        '
        Me.tbERSAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERSAddress1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbERSAddress1.Location = New System.Drawing.Point(657, 1187)
        Me.tbERSAddress1.MaxLength = 30
        Me.tbERSAddress1.Name = "tbERSAddress1"
        Me.tbERSAddress1.Size = New System.Drawing.Size(300, 23)
        Me.tbERSAddress1.TabIndex = 126
        '
        'NF_Eval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 559)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tabEval)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "NF_Eval"
        Me.Text = "BELREBEX - Evaluation"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabEFront.ResumeLayout(False)
        Me.tabEFront.PerformLayout()
        Me.tabEBack.ResumeLayout(False)
        Me.tabEBack.PerformLayout()
        Me.tabEval.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
