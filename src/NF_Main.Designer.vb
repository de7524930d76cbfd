<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NF_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node1")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Node0", New System.Windows.Forms.TreeNode() {TreeNode6})
        Dim MySettings As My.MySettings = New My.MySettings()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NF_Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FitnessReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChiefEvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditEvalFitrepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidateFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidateReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LookupTablesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PeriodicDatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RateRankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintReportFrontPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintReportBackPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintBlankEvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintBlankChiefEvaluationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintBlankFitnessReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSummaryLetterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBELREBEXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFolder = New System.Windows.Forms.Button()
        Me.EditFolder = New System.Windows.Forms.Button()
        Me.DeleteFolder = New System.Windows.Forms.Button()
        Me.PrintFolder = New System.Windows.Forms.Button()
        Me.ValidateFolder = New System.Windows.Forms.Button()
        Me.ValidateReport = New System.Windows.Forms.Button()
        Me.DeleteReport = New System.Windows.Forms.Button()
        Me.EditReport = New System.Windows.Forms.Button()
        Me.AddEval = New System.Windows.Forms.Button()
        Me.AddFitRep = New System.Windows.Forms.Button()
        Me.ExportReport = New System.Windows.Forms.Button()
        Me.ExportFolder = New System.Windows.Forms.Button()
        Me.Import = New System.Windows.Forms.Button()
        Me.PrintSummary = New System.Windows.Forms.Button()
        Me.PrintReport = New System.Windows.Forms.Button()
        Me.LblFolders = New System.Windows.Forms.Label()
        Me.tvFolders = New System.Windows.Forms.TreeView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AddChief = New System.Windows.Forms.Button()
        Me.tbxDBPath = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.tbFolderSelection = New System.Windows.Forms.TextBox()
        Me.tbRptId = New System.Windows.Forms.TextBox()
        Me.tbRptType = New System.Windows.Forms.TextBox()
        Me.tbFolderTraitCnt = New System.Windows.Forms.TextBox()
        Me.tbFolderTraitSum = New System.Windows.Forms.TextBox()
        Me.tbPromSP = New System.Windows.Forms.TextBox()
        Me.tbPromPG = New System.Windows.Forms.TextBox()
        Me.tbPromPM = New System.Windows.Forms.TextBox()
        Me.tbPromMP = New System.Windows.Forms.TextBox()
        Me.tbPromEP = New System.Windows.Forms.TextBox()
        Me.LblReports = New System.Windows.Forms.Label()
        Me.tbFolderFullPath = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.PrintToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(936, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.CreateDatabaseToolStripMenuItem, Me.OpenDatabaseToolStripMenuItem, Me.CloseDatabaseToolStripMenuItem, Me.ExportFolderToolStripMenuItem, Me.ExportReportToolStripMenuItem, Me.ImportDataToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EvaluationToolStripMenuItem, Me.FitnessReportToolStripMenuItem, Me.ChiefEvaluationToolStripMenuItem, Me.FolderToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'EvaluationToolStripMenuItem
        '
        Me.EvaluationToolStripMenuItem.Name = "EvaluationToolStripMenuItem"
        Me.EvaluationToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.EvaluationToolStripMenuItem.Text = "Evaluation"
        '
        'FitnessReportToolStripMenuItem
        '
        Me.FitnessReportToolStripMenuItem.Name = "FitnessReportToolStripMenuItem"
        Me.FitnessReportToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.FitnessReportToolStripMenuItem.Text = "Fitness Report"
        '
        'ChiefEvaluationToolStripMenuItem
        '
        Me.ChiefEvaluationToolStripMenuItem.Name = "ChiefEvaluationToolStripMenuItem"
        Me.ChiefEvaluationToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ChiefEvaluationToolStripMenuItem.Text = "Chief Evaluation"
        '
        'FolderToolStripMenuItem
        '
        Me.FolderToolStripMenuItem.Enabled = False
        Me.FolderToolStripMenuItem.Name = "FolderToolStripMenuItem"
        Me.FolderToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.FolderToolStripMenuItem.Text = "Folder"
        '
        'CreateDatabaseToolStripMenuItem
        '
        Me.CreateDatabaseToolStripMenuItem.Name = "CreateDatabaseToolStripMenuItem"
        Me.CreateDatabaseToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CreateDatabaseToolStripMenuItem.Text = "Create Database"
        '
        'OpenDatabaseToolStripMenuItem
        '
        Me.OpenDatabaseToolStripMenuItem.Name = "OpenDatabaseToolStripMenuItem"
        Me.OpenDatabaseToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.OpenDatabaseToolStripMenuItem.Text = "Open Database"
        '
        'CloseDatabaseToolStripMenuItem
        '
        Me.CloseDatabaseToolStripMenuItem.Name = "CloseDatabaseToolStripMenuItem"
        Me.CloseDatabaseToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CloseDatabaseToolStripMenuItem.Text = "Close Database"
        '
        'ExportFolderToolStripMenuItem
        '
        Me.ExportFolderToolStripMenuItem.Name = "ExportFolderToolStripMenuItem"
        Me.ExportFolderToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ExportFolderToolStripMenuItem.Text = "Export Folder"
        '
        'ExportReportToolStripMenuItem
        '
        Me.ExportReportToolStripMenuItem.Enabled = False
        Me.ExportReportToolStripMenuItem.Name = "ExportReportToolStripMenuItem"
        Me.ExportReportToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ExportReportToolStripMenuItem.Text = "Export Report"
        '
        'ImportDataToolStripMenuItem
        '
        Me.ImportDataToolStripMenuItem.Enabled = False
        Me.ImportDataToolStripMenuItem.Name = "ImportDataToolStripMenuItem"
        Me.ImportDataToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ImportDataToolStripMenuItem.Text = "Import Data"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditEvalFitrepToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ValidateToolStripMenuItem, Me.LookupTablesToolStripMenuItem, Me.FindReportToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'EditEvalFitrepToolStripMenuItem
        '
        Me.EditEvalFitrepToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditFolderToolStripMenuItem, Me.EditReportToolStripMenuItem})
        Me.EditEvalFitrepToolStripMenuItem.Name = "EditEvalFitrepToolStripMenuItem"
        Me.EditEvalFitrepToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.EditEvalFitrepToolStripMenuItem.Text = "Edit Eval/Fitrep"
        '
        'EditFolderToolStripMenuItem
        '
        Me.EditFolderToolStripMenuItem.Name = "EditFolderToolStripMenuItem"
        Me.EditFolderToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.EditFolderToolStripMenuItem.Text = "Edit Folder"
        '
        'EditReportToolStripMenuItem
        '
        Me.EditReportToolStripMenuItem.Name = "EditReportToolStripMenuItem"
        Me.EditReportToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.EditReportToolStripMenuItem.Text = "Edit Report"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteFolderToolStripMenuItem, Me.DeleteReportsToolStripMenuItem})
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'DeleteFolderToolStripMenuItem
        '
        Me.DeleteFolderToolStripMenuItem.Name = "DeleteFolderToolStripMenuItem"
        Me.DeleteFolderToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.DeleteFolderToolStripMenuItem.Text = "Delete Folder"
        '
        'DeleteReportsToolStripMenuItem
        '
        Me.DeleteReportsToolStripMenuItem.Enabled = False
        Me.DeleteReportsToolStripMenuItem.Name = "DeleteReportsToolStripMenuItem"
        Me.DeleteReportsToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.DeleteReportsToolStripMenuItem.Text = "Delete Report"
        '
        'ValidateToolStripMenuItem
        '
        Me.ValidateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ValidateFolderToolStripMenuItem, Me.ValidateReportToolStripMenuItem})
        Me.ValidateToolStripMenuItem.Name = "ValidateToolStripMenuItem"
        Me.ValidateToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ValidateToolStripMenuItem.Text = "Validate"
        '
        'ValidateFolderToolStripMenuItem
        '
        Me.ValidateFolderToolStripMenuItem.Name = "ValidateFolderToolStripMenuItem"
        Me.ValidateFolderToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ValidateFolderToolStripMenuItem.Text = "Validate Folder Reports"
        '
        'ValidateReportToolStripMenuItem
        '
        Me.ValidateReportToolStripMenuItem.Enabled = False
        Me.ValidateReportToolStripMenuItem.Name = "ValidateReportToolStripMenuItem"
        Me.ValidateReportToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ValidateReportToolStripMenuItem.Text = "Validate Report"
        '
        'LookupTablesToolStripMenuItem
        '
        Me.LookupTablesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PeriodicDatesToolStripMenuItem, Me.RateRankToolStripMenuItem})
        Me.LookupTablesToolStripMenuItem.Name = "LookupTablesToolStripMenuItem"
        Me.LookupTablesToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.LookupTablesToolStripMenuItem.Text = "Lookup Tables"
        '
        'PeriodicDatesToolStripMenuItem
        '
        Me.PeriodicDatesToolStripMenuItem.Name = "PeriodicDatesToolStripMenuItem"
        Me.PeriodicDatesToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.PeriodicDatesToolStripMenuItem.Text = "Periodic Dates"
        '
        'RateRankToolStripMenuItem
        '
        Me.RateRankToolStripMenuItem.Name = "RateRankToolStripMenuItem"
        Me.RateRankToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.RateRankToolStripMenuItem.Text = "Rate/Rank"
        '
        'FindReportToolStripMenuItem
        '
        Me.FindReportToolStripMenuItem.Enabled = False
        Me.FindReportToolStripMenuItem.Name = "FindReportToolStripMenuItem"
        Me.FindReportToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.FindReportToolStripMenuItem.Text = "Find Report"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintReportToolStripMenuItem, Me.PrintReportFrontPageToolStripMenuItem, Me.PrintReportBackPageToolStripMenuItem, Me.PrintFolderToolStripMenuItem, Me.PrintBlankEvaluationToolStripMenuItem, Me.PrintBlankChiefEvaluationToolStripMenuItem, Me.PrintBlankFitnessReportToolStripMenuItem, Me.PrintSummaryLetterToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PrintReportToolStripMenuItem
        '
        Me.PrintReportToolStripMenuItem.Enabled = False
        Me.PrintReportToolStripMenuItem.Name = "PrintReportToolStripMenuItem"
        Me.PrintReportToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintReportToolStripMenuItem.Text = "Print Report"
        '
        'PrintReportFrontPageToolStripMenuItem
        '
        Me.PrintReportFrontPageToolStripMenuItem.Enabled = False
        Me.PrintReportFrontPageToolStripMenuItem.Name = "PrintReportFrontPageToolStripMenuItem"
        Me.PrintReportFrontPageToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintReportFrontPageToolStripMenuItem.Text = "Print Report Front Page"
        '
        'PrintReportBackPageToolStripMenuItem
        '
        Me.PrintReportBackPageToolStripMenuItem.Enabled = False
        Me.PrintReportBackPageToolStripMenuItem.Name = "PrintReportBackPageToolStripMenuItem"
        Me.PrintReportBackPageToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintReportBackPageToolStripMenuItem.Text = "Print Report Back Page"
        '
        'PrintFolderToolStripMenuItem
        '
        Me.PrintFolderToolStripMenuItem.Enabled = False
        Me.PrintFolderToolStripMenuItem.Name = "PrintFolderToolStripMenuItem"
        Me.PrintFolderToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintFolderToolStripMenuItem.Text = "Print Folder"
        '
        'PrintBlankEvaluationToolStripMenuItem
        '
        Me.PrintBlankEvaluationToolStripMenuItem.Name = "PrintBlankEvaluationToolStripMenuItem"
        Me.PrintBlankEvaluationToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintBlankEvaluationToolStripMenuItem.Text = "Print Blank Evaluation"
        '
        'PrintBlankChiefEvaluationToolStripMenuItem
        '
        Me.PrintBlankChiefEvaluationToolStripMenuItem.Name = "PrintBlankChiefEvaluationToolStripMenuItem"
        Me.PrintBlankChiefEvaluationToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintBlankChiefEvaluationToolStripMenuItem.Text = "Print Blank Chief Evaluation"
        '
        'PrintBlankFitnessReportToolStripMenuItem
        '
        Me.PrintBlankFitnessReportToolStripMenuItem.Name = "PrintBlankFitnessReportToolStripMenuItem"
        Me.PrintBlankFitnessReportToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintBlankFitnessReportToolStripMenuItem.Text = "Print Blank Fitness Report"
        '
        'PrintSummaryLetterToolStripMenuItem
        '
        Me.PrintSummaryLetterToolStripMenuItem.Name = "PrintSummaryLetterToolStripMenuItem"
        Me.PrintSummaryLetterToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PrintSummaryLetterToolStripMenuItem.Text = "Print Blank Summary Letter"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternetHelpToolStripMenuItem, Me.ConvertDatabaseToolStripMenuItem, Me.HowToToolStripMenuItem, Me.AboutBELREBEXToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'InternetHelpToolStripMenuItem
        '
        Me.InternetHelpToolStripMenuItem.Name = "InternetHelpToolStripMenuItem"
        Me.InternetHelpToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.InternetHelpToolStripMenuItem.Text = "MyNavy HR Help"
        '
        'ConvertDatabaseToolStripMenuItem
        '
        Me.ConvertDatabaseToolStripMenuItem.Name = "ConvertDatabaseToolStripMenuItem"
        Me.ConvertDatabaseToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ConvertDatabaseToolStripMenuItem.Text = "Convert Database"
        '
        'HowToToolStripMenuItem
        '
        Me.HowToToolStripMenuItem.Name = "HowToToolStripMenuItem"
        Me.HowToToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.HowToToolStripMenuItem.Text = "How to ..."
        '
        'AboutBELREBEXToolStripMenuItem
        '
        Me.AboutBELREBEXToolStripMenuItem.Name = "AboutBELREBEXToolStripMenuItem"
        Me.AboutBELREBEXToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AboutBELREBEXToolStripMenuItem.Text = "About BELREBEX"
        '
        'AddFolder
        '
        Me.AddFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AddFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AddFolder.Location = New System.Drawing.Point(196, 3)
        Me.AddFolder.Name = "AddFolder"
        Me.AddFolder.Size = New System.Drawing.Size(140, 23)
        Me.AddFolder.TabIndex = 1
        Me.AddFolder.Text = "Create Folder"
        Me.AddFolder.UseVisualStyleBackColor = True
        '
        'EditFolder
        '
        Me.EditFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EditFolder.Location = New System.Drawing.Point(196, 26)
        Me.EditFolder.Name = "EditFolder"
        Me.EditFolder.Size = New System.Drawing.Size(140, 23)
        Me.EditFolder.TabIndex = 2
        Me.EditFolder.Text = "Edit Folder"
        Me.EditFolder.UseVisualStyleBackColor = True
        '
        'DeleteFolder
        '
        Me.DeleteFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DeleteFolder.Location = New System.Drawing.Point(196, 49)
        Me.DeleteFolder.Name = "DeleteFolder"
        Me.DeleteFolder.Size = New System.Drawing.Size(140, 23)
        Me.DeleteFolder.TabIndex = 3
        Me.DeleteFolder.Text = "Delete Folder"
        Me.DeleteFolder.UseVisualStyleBackColor = True
        '
        'PrintFolder
        '
        Me.PrintFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PrintFolder.Enabled = False
        Me.PrintFolder.Location = New System.Drawing.Point(196, 72)
        Me.PrintFolder.Name = "PrintFolder"
        Me.PrintFolder.Size = New System.Drawing.Size(140, 23)
        Me.PrintFolder.TabIndex = 4
        Me.PrintFolder.Text = "Print Folder"
        Me.PrintFolder.UseVisualStyleBackColor = True
        '
        'ValidateFolder
        '
        Me.ValidateFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ValidateFolder.Location = New System.Drawing.Point(196, 95)
        Me.ValidateFolder.Name = "ValidateFolder"
        Me.ValidateFolder.Size = New System.Drawing.Size(140, 23)
        Me.ValidateFolder.TabIndex = 5
        Me.ValidateFolder.Text = "Validate Folder Reports"
        Me.ValidateFolder.UseVisualStyleBackColor = True
        '
        'ValidateReport
        '
        Me.ValidateReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ValidateReport.Enabled = False
        Me.ValidateReport.Location = New System.Drawing.Point(196, 118)
        Me.ValidateReport.Name = "ValidateReport"
        Me.ValidateReport.Size = New System.Drawing.Size(140, 23)
        Me.ValidateReport.TabIndex = 10
        Me.ValidateReport.Text = "Validate Report"
        Me.ValidateReport.UseVisualStyleBackColor = True
        '
        'DeleteReport
        '
        Me.DeleteReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DeleteReport.Enabled = False
        Me.DeleteReport.Location = New System.Drawing.Point(384, 95)
        Me.DeleteReport.Name = "DeleteReport"
        Me.DeleteReport.Size = New System.Drawing.Size(140, 23)
        Me.DeleteReport.TabIndex = 9
        Me.DeleteReport.Text = "Delete Report"
        Me.DeleteReport.UseVisualStyleBackColor = True
        '
        'EditReport
        '
        Me.EditReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EditReport.Location = New System.Drawing.Point(384, 72)
        Me.EditReport.Name = "EditReport"
        Me.EditReport.Size = New System.Drawing.Size(140, 23)
        Me.EditReport.TabIndex = 8
        Me.EditReport.Text = "Edit Report"
        Me.EditReport.UseVisualStyleBackColor = True
        '
        'AddEval
        '
        Me.AddEval.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AddEval.Location = New System.Drawing.Point(384, 49)
        Me.AddEval.Name = "AddEval"
        Me.AddEval.Size = New System.Drawing.Size(140, 23)
        Me.AddEval.TabIndex = 7
        Me.AddEval.Text = "Create Eval"
        Me.AddEval.UseVisualStyleBackColor = True
        '
        'AddFitRep
        '
        Me.AddFitRep.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AddFitRep.Location = New System.Drawing.Point(384, 3)
        Me.AddFitRep.Name = "AddFitRep"
        Me.AddFitRep.Size = New System.Drawing.Size(140, 23)
        Me.AddFitRep.TabIndex = 6
        Me.AddFitRep.Text = "Create FitRep"
        Me.AddFitRep.UseVisualStyleBackColor = True
        '
        'ExportReport
        '
        Me.ExportReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ExportReport.Location = New System.Drawing.Point(571, 95)
        Me.ExportReport.Name = "ExportReport"
        Me.ExportReport.Size = New System.Drawing.Size(140, 23)
        Me.ExportReport.TabIndex = 15
        Me.ExportReport.Text = "Export Report"
        Me.ExportReport.UseVisualStyleBackColor = True
        '
        'ExportFolder
        '
        Me.ExportFolder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ExportFolder.Location = New System.Drawing.Point(571, 72)
        Me.ExportFolder.Name = "ExportFolder"
        Me.ExportFolder.Size = New System.Drawing.Size(140, 23)
        Me.ExportFolder.TabIndex = 14
        Me.ExportFolder.Text = "Export Folder"
        Me.ExportFolder.UseVisualStyleBackColor = True
        '
        'Import
        '
        Me.Import.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Import.Location = New System.Drawing.Point(571, 49)
        Me.Import.Name = "Import"
        Me.Import.Size = New System.Drawing.Size(140, 23)
        Me.Import.TabIndex = 13
        Me.Import.Text = "Import Data"
        Me.Import.UseVisualStyleBackColor = True
        '
        'PrintSummary
        '
        Me.PrintSummary.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PrintSummary.Location = New System.Drawing.Point(571, 3)
        Me.PrintSummary.Name = "PrintSummary"
        Me.PrintSummary.Size = New System.Drawing.Size(140, 23)
        Me.PrintSummary.TabIndex = 12
        Me.PrintSummary.Text = "Print Summary"
        Me.PrintSummary.UseVisualStyleBackColor = True
        '
        'PrintReport
        '
        Me.PrintReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PrintReport.Enabled = False
        Me.PrintReport.Location = New System.Drawing.Point(571, 26)
        Me.PrintReport.Name = "PrintReport"
        Me.PrintReport.Size = New System.Drawing.Size(140, 23)
        Me.PrintReport.TabIndex = 11
        Me.PrintReport.Text = "Print Report"
        Me.PrintReport.UseVisualStyleBackColor = True
        '
        'LblFolders
        '
        Me.LblFolders.AutoSize = True
        Me.LblFolders.CausesValidation = False
        Me.LblFolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFolders.Location = New System.Drawing.Point(12, 34)
        Me.LblFolders.Name = "LblFolders"
        Me.LblFolders.Size = New System.Drawing.Size(48, 13)
        Me.LblFolders.TabIndex = 16
        Me.LblFolders.Text = "Folders"
        '
        'tvFolders
        '
        Me.tvFolders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvFolders.HideSelection = False
        Me.tvFolders.Location = New System.Drawing.Point(15, 50)
        Me.tvFolders.Name = "tvFolders"
        TreeNode6.ForeColor = System.Drawing.SystemColors.WindowText
        TreeNode6.Name = "Node1"
        TreeNode6.Text = "Node1"
        TreeNode7.ForeColor = System.Drawing.SystemColors.WindowText
        TreeNode7.Name = "Node0"
        TreeNode7.Text = "Node0"
        Me.tvFolders.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode7})
        Me.tvFolders.Size = New System.Drawing.Size(909, 201)
        Me.tvFolders.TabIndex = 17
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.AddChief)
        Me.Panel1.Controls.Add(Me.AddFolder)
        Me.Panel1.Controls.Add(Me.EditFolder)
        Me.Panel1.Controls.Add(Me.DeleteFolder)
        Me.Panel1.Controls.Add(Me.PrintFolder)
        Me.Panel1.Controls.Add(Me.ValidateFolder)
        Me.Panel1.Controls.Add(Me.ExportReport)
        Me.Panel1.Controls.Add(Me.AddFitRep)
        Me.Panel1.Controls.Add(Me.ExportFolder)
        Me.Panel1.Controls.Add(Me.AddEval)
        Me.Panel1.Controls.Add(Me.Import)
        Me.Panel1.Controls.Add(Me.EditReport)
        Me.Panel1.Controls.Add(Me.PrintSummary)
        Me.Panel1.Controls.Add(Me.DeleteReport)
        Me.Panel1.Controls.Add(Me.PrintReport)
        Me.Panel1.Controls.Add(Me.ValidateReport)
        Me.Panel1.Location = New System.Drawing.Point(15, 525)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(909, 144)
        Me.Panel1.TabIndex = 21
        '
        'AddChief
        '
        Me.AddChief.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AddChief.Location = New System.Drawing.Point(384, 26)
        Me.AddChief.Name = "AddChief"
        Me.AddChief.Size = New System.Drawing.Size(140, 23)
        Me.AddChief.TabIndex = 16
        Me.AddChief.Text = "Create Chief Eval"
        Me.AddChief.UseVisualStyleBackColor = True
        '
        'tbxDBPath
        '
        Me.tbxDBPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbxDBPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", MySettings, "DBPath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbxDBPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tbxDBPath.HideSelection = False
        Me.tbxDBPath.Location = New System.Drawing.Point(66, 34)
        Me.tbxDBPath.Name = "tbxDBPath"
        Me.tbxDBPath.ReadOnly = True
        Me.tbxDBPath.Size = New System.Drawing.Size(858, 13)
        Me.tbxDBPath.TabIndex = 20
        Me.tbxDBPath.Text = MySettings.DBPath
        Me.tbxDBPath.WordWrap = False
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(15, 278)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(909, 245)
        Me.ListView1.TabIndex = 19
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'tbFolderSelection
        '
        Me.tbFolderSelection.Location = New System.Drawing.Point(459, 254)
        Me.tbFolderSelection.Name = "tbFolderSelection"
        Me.tbFolderSelection.Size = New System.Drawing.Size(29, 20)
        Me.tbFolderSelection.TabIndex = 22
        Me.tbFolderSelection.Visible = False
        '
        'tbRptId
        '
        Me.tbRptId.Location = New System.Drawing.Point(424, 255)
        Me.tbRptId.Name = "tbRptId"
        Me.tbRptId.Size = New System.Drawing.Size(29, 20)
        Me.tbRptId.TabIndex = 23
        Me.tbRptId.Visible = False
        '
        'tbRptType
        '
        Me.tbRptType.Location = New System.Drawing.Point(494, 254)
        Me.tbRptType.Name = "tbRptType"
        Me.tbRptType.Size = New System.Drawing.Size(29, 20)
        Me.tbRptType.TabIndex = 24
        Me.tbRptType.Visible = False
        '
        'tbFolderTraitCnt
        '
        Me.tbFolderTraitCnt.Location = New System.Drawing.Point(529, 254)
        Me.tbFolderTraitCnt.Name = "tbFolderTraitCnt"
        Me.tbFolderTraitCnt.Size = New System.Drawing.Size(29, 20)
        Me.tbFolderTraitCnt.TabIndex = 25
        Me.tbFolderTraitCnt.Visible = False
        '
        'tbFolderTraitSum
        '
        Me.tbFolderTraitSum.Location = New System.Drawing.Point(564, 254)
        Me.tbFolderTraitSum.Name = "tbFolderTraitSum"
        Me.tbFolderTraitSum.Size = New System.Drawing.Size(29, 20)
        Me.tbFolderTraitSum.TabIndex = 26
        Me.tbFolderTraitSum.Visible = False
        '
        'tbPromSP
        '
        Me.tbPromSP.Location = New System.Drawing.Point(599, 255)
        Me.tbPromSP.Name = "tbPromSP"
        Me.tbPromSP.Size = New System.Drawing.Size(29, 20)
        Me.tbPromSP.TabIndex = 27
        Me.tbPromSP.Visible = False
        '
        'tbPromPG
        '
        Me.tbPromPG.Location = New System.Drawing.Point(634, 255)
        Me.tbPromPG.Name = "tbPromPG"
        Me.tbPromPG.Size = New System.Drawing.Size(29, 20)
        Me.tbPromPG.TabIndex = 28
        Me.tbPromPG.Visible = False
        '
        'tbPromPM
        '
        Me.tbPromPM.Location = New System.Drawing.Point(669, 254)
        Me.tbPromPM.Name = "tbPromPM"
        Me.tbPromPM.Size = New System.Drawing.Size(29, 20)
        Me.tbPromPM.TabIndex = 29
        Me.tbPromPM.Visible = False
        '
        'tbPromMP
        '
        Me.tbPromMP.Location = New System.Drawing.Point(704, 254)
        Me.tbPromMP.Name = "tbPromMP"
        Me.tbPromMP.Size = New System.Drawing.Size(29, 20)
        Me.tbPromMP.TabIndex = 30
        Me.tbPromMP.Visible = False
        '
        'tbPromEP
        '
        Me.tbPromEP.Location = New System.Drawing.Point(739, 253)
        Me.tbPromEP.Name = "tbPromEP"
        Me.tbPromEP.Size = New System.Drawing.Size(29, 20)
        Me.tbPromEP.TabIndex = 31
        Me.tbPromEP.Visible = False
        '
        'LblReports
        '
        Me.LblReports.AutoSize = True
        Me.LblReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReports.Location = New System.Drawing.Point(12, 261)
        Me.LblReports.Name = "LblReports"
        Me.LblReports.Size = New System.Drawing.Size(266, 13)
        Me.LblReports.TabIndex = 18
        Me.LblReports.Text = "Reports (0 Evals / 0 Chief Evals / 0 Fit Reps)"
        '
        'tbFolderFullPath
        '
        Me.tbFolderFullPath.Location = New System.Drawing.Point(774, 253)
        Me.tbFolderFullPath.Name = "tbFolderFullPath"
        Me.tbFolderFullPath.Size = New System.Drawing.Size(150, 20)
        Me.tbFolderFullPath.TabIndex = 32
        Me.tbFolderFullPath.Visible = False
        '
        'NF_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(936, 673)
        Me.Controls.Add(Me.tbFolderFullPath)
        Me.Controls.Add(Me.tbxDBPath)
        Me.Controls.Add(Me.tbPromEP)
        Me.Controls.Add(Me.LblReports)
        Me.Controls.Add(Me.tbPromMP)
        Me.Controls.Add(Me.tbPromPM)
        Me.Controls.Add(Me.tbPromPG)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.tbPromSP)
        Me.Controls.Add(Me.LblFolders)
        Me.Controls.Add(Me.tbFolderTraitSum)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tbFolderTraitCnt)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tbRptType)
        Me.Controls.Add(Me.tbFolderSelection)
        Me.Controls.Add(Me.tbRptId)
        Me.Controls.Add(Me.tvFolders)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "NF_Main"
        Me.Text = "BELREBEX"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EvaluationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FitnessReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValidateFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValidateReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PeriodicDatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintReportFrontPageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintReportBackPageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintFolderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintSummaryLetterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintBlankEvaluationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutBELREBEXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFolder As System.Windows.Forms.Button
    Friend WithEvents EditFolder As System.Windows.Forms.Button
    Friend WithEvents DeleteFolder As System.Windows.Forms.Button
    Friend WithEvents PrintFolder As System.Windows.Forms.Button
    Friend WithEvents ValidateFolder As System.Windows.Forms.Button
    Friend WithEvents ValidateReport As System.Windows.Forms.Button
    Friend WithEvents DeleteReport As System.Windows.Forms.Button
    Friend WithEvents EditReport As System.Windows.Forms.Button
    Friend WithEvents AddEval As System.Windows.Forms.Button
    Friend WithEvents AddFitRep As System.Windows.Forms.Button
    Friend WithEvents ExportReport As System.Windows.Forms.Button
    Friend WithEvents ExportFolder As System.Windows.Forms.Button
    Friend WithEvents Import As System.Windows.Forms.Button
    Friend WithEvents PrintSummary As System.Windows.Forms.Button
    Friend WithEvents PrintReport As System.Windows.Forms.Button
    Friend WithEvents LblFolders As System.Windows.Forms.Label
    Friend WithEvents tvFolders As System.Windows.Forms.TreeView
    Friend WithEvents tbxDBPath As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PrintBlankFitnessReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents tbFolderSelection As System.Windows.Forms.TextBox
    Friend WithEvents tbRptId As System.Windows.Forms.TextBox
    Friend WithEvents tbRptType As System.Windows.Forms.TextBox
    Friend WithEvents tbFolderTraitCnt As System.Windows.Forms.TextBox
    Friend WithEvents tbFolderTraitSum As System.Windows.Forms.TextBox
    Friend WithEvents tbPromSP As System.Windows.Forms.TextBox
    Friend WithEvents tbPromPG As System.Windows.Forms.TextBox
    Friend WithEvents tbPromPM As System.Windows.Forms.TextBox
    Friend WithEvents tbPromMP As System.Windows.Forms.TextBox
    Friend WithEvents tbPromEP As System.Windows.Forms.TextBox
    Friend WithEvents LblReports As System.Windows.Forms.Label
    Friend WithEvents tbFolderFullPath As TextBox
    Friend WithEvents AddChief As Button
    Friend WithEvents PrintBlankChiefEvaluationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChiefEvaluationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HowToToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditEvalFitrepToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditFolderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ValidateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LookupTablesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RateRankToolStripMenuItem As ToolStripMenuItem
End Class
