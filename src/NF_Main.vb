''' <summary>
''' Runs the main window: it opens, creates, closes and converts the database file held in
''' My.Settings.DBPath, fills a folder tree and a report list from it, and sends each toolbar button
''' and its matching menu item through one shared helper. Picking a tree node loads that folder's
''' reports, and picking a list row copies the report's type and id into tbRptType and tbRptId,
''' which the edit, print, export and delete actions then read. Editors are opened after
''' My.Settings.ScreenAction is set to Create or Load, and the report and folder editors hide this
''' window. TurnOnButtons, TurnOffButtons and Report_click keep the enabled actions in step with
''' what is loaded and selected.
''' </summary>
Public Class NF_Main
    ''' <summary>
    ''' Header of the column the list is currently sorted on; its text carries a two-character "&gt;
    ''' " or "&lt; " prefix while it holds that role, and Nothing means no column has been sorted
    ''' yet.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Set by MouseDown when the press is the second click of a double-click, and read once by
    ''' BeforeCollapse to keep a double-clicked node from collapsing.
    ''' </summary>
    Private DoubleClickMouse As Boolean = False
    ''' <summary>
    ''' True while a report row counts as selected; folder clicks reset it to False, and the
    ''' report-list handlers set it to True before enabling the report actions.
    ''' </summary>
    Public Property SelectReportItem As Boolean = False

    Private Sub NF_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reset to Default at start-up so no Create or Load request is left over from the last
        ' run.
        My.Settings.ScreenAction = "Default"

        ' Called before the saved path is checked, so it runs whatever that path holds.
        Call IdentifySettings.SetupTheReferenceDatabases()

        ' Len(Trim(...)) treats a Nothing path the same as an empty or blank one, so only a saved
        ' path with visible characters is tried.
        If Len(Trim(My.Settings.DBPath)) > 0 Then
            ' A saved path that fails ValidDBPath is cleared below so it is not tried again on the
            ' next start, and the form falls through to the empty state.
            If IdentifySettings.ValidDBPath Then
                PopulateFolders(tvFolders)
                ' Reports are loaded for whatever folder key tbFolderSelection holds after
                ' PopulateFolders has run.
                PopulateReports(tbFolderSelection.Text, ListView1)
                Call TurnOnButtons()
                ListView1.FullRowSelect = True

                tbxDBPath.Text = My.Settings.DBPath
                ' The early exit keeps the empty-state reset below for the no-database case only.
                Exit Sub
            Else
                My.Settings.DBPath = Nothing
            End If
        End If

        ' With no usable database the tree and list are emptied, and the list columns are sized
        ' first to content and then to headers so the header text still fits.
        tvFolders.BeginUpdate()
        tvFolders.Nodes.Clear()
        tvFolders.EndUpdate()

        ListView1.BeginUpdate()
        ListView1.View = View.Details
        ListView1.Items.Clear()
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ListView1.EndUpdate()

        ' All folder and report actions stay disabled until a database is opened or created.
        Call TurnOffButtons()
        ListView1.FullRowSelect = True

        tbxDBPath.Text = My.Settings.DBPath

    End Sub

    ''' <summary>
    ''' Enables the folder-level and database-level actions only; the report-level actions (edit,
    ''' delete, print, export and validate report) keep their state until Report_click enables them
    ''' for a selected row.
    ''' </summary>
    Private Sub TurnOnButtons()
        AddEval.Enabled = True
        AddChief.Enabled = True
        AddFitRep.Enabled = True
        NewToolStripMenuItem.Enabled = True
        AddFolder.Enabled = True
        FolderToolStripMenuItem.Enabled = True
        EditFolder.Enabled = True
        DeleteFolder.Enabled = True
        PrintSummary.Enabled = True
        Import.Enabled = True
        ImportDataToolStripMenuItem.Enabled = True
        ExportFolder.Enabled = True
        CloseDatabaseToolStripMenuItem.Enabled = True
        ExportFolderToolStripMenuItem.Enabled = True
        EditFolderToolStripMenuItem.Enabled = True
        DeleteFolderToolStripMenuItem.Enabled = True
        ValidateFolder.Enabled = True
        ValidateFolderToolStripMenuItem.Enabled = True
        PrintFolder.Enabled = True
        PrintFolderToolStripMenuItem.Enabled = True
        FindReportToolStripMenuItem.Enabled = True
    End Sub


    ''' <summary>
    ''' Disables both the set that TurnOnButtons enables and the report set that Report_click
    ''' enables; used when no database, or one without rows, is loaded.
    ''' </summary>
    Private Sub TurnOffButtons()
        AddEval.Enabled = False
        AddChief.Enabled = False
        AddFitRep.Enabled = False
        NewToolStripMenuItem.Enabled = False
        AddFolder.Enabled = False
        FolderToolStripMenuItem.Enabled = False
        EditFolder.Enabled = False
        EditFolderToolStripMenuItem.Enabled = False
        DeleteFolder.Enabled = False
        DeleteFolderToolStripMenuItem.Enabled = False
        PrintSummary.Enabled = False
        Import.Enabled = False
        ImportDataToolStripMenuItem.Enabled = False
        ExportFolder.Enabled = False
        CloseDatabaseToolStripMenuItem.Enabled = False
        ExportFolderToolStripMenuItem.Enabled = False
        EditReport.Enabled = False
        EditReportToolStripMenuItem.Enabled = False
        DeleteReport.Enabled = False
        DeleteReportsToolStripMenuItem.Enabled = False
        PrintReport.Enabled = False
        PrintReportToolStripMenuItem.Enabled = False
        ExportReportToolStripMenuItem.Enabled = False
        ExportReport.Enabled = False
        ValidateReport.Enabled = False
        ValidateReportToolStripMenuItem.Enabled = False
        ValidateFolder.Enabled = False
        ValidateFolderToolStripMenuItem.Enabled = False
        PrintReportFrontPageToolStripMenuItem.Enabled = False
        PrintReportBackPageToolStripMenuItem.Enabled = False
        PrintFolder.Enabled = False
        PrintFolderToolStripMenuItem.Enabled = False
        FindReportToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs whenever a node becomes selected, by mouse or by keyboard.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvFolders.AfterSelect

        ' Selecting another folder means no report is selected any more.
        SelectReportItem = False

        Import.Enabled = True
        ImportDataToolStripMenuItem.Enabled = True
        ' TreeNode.Level is zero-based, with the root at 0, so 6 is the seventh tier; adding a
        ' folder is blocked there, which keeps the tree from growing deeper.
        If tvFolders.SelectedNode.Level = 6 Then
            AddFolder.Enabled = False
            FolderToolStripMenuItem.Enabled = False
        Else
            AddFolder.Enabled = True
            FolderToolStripMenuItem.Enabled = True
        End If


        ' The node Tag is the folder key used to look up reports and is also passed to
        ' PopulateReports below, while FullPath is only shown to the user.
        tbFolderSelection.Text = tvFolders.SelectedNode.Tag
        tbFolderFullPath.Text = tvFolders.SelectedNode.FullPath

        Call PopulateReports(tvFolders.SelectedNode.Tag, ListView1)
        ' Clearing type and id keeps the report actions from acting on a row from the folder shown
        ' before.
        tbRptType.Text = Nothing
        tbRptId.Text = Nothing
        ValidateReport.Enabled = False
        ValidateReportToolStripMenuItem.Enabled = False

    End Sub

    Private Sub OpenDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenDatabaseToolStripMenuItem.Click

        ' Falls back to the root of drive C as the dialog's starting folder when no path is saved;
        ' the fallback is written into the setting itself.
        If Len(Trim(My.Settings.DBPath)) = 0 Then
            My.Settings.DBPath = "c:\"
        End If

        Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog With {
           .InitialDirectory = Trim(My.Settings.DBPath),
            .Filter = "Microsoft Office Access (*.accdb)|*.accdb",
           .FilterIndex = 1,
           .RestoreDirectory = True,
           .Title = "Open a Database"
        }

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' IsThisTheNewDatabaseFormat sorts the file into Valid (new format), ValidOld (old
            ' format) or anything else; only Valid replaces the saved path.
            Select Case (IsThisTheNewDatabaseFormat(OpenFileDialog1.FileName.ToString))
                Case DBFormat.Valid
                    My.Settings.DBPath = OpenFileDialog1.FileName.ToString
                    tbxDBPath.Text = My.Settings.DBPath
                    PopulateFolders(tvFolders)
                    ' A database without rows still has its tree filled, but all actions are left
                    ' off, as in the empty state.
                    If dbHasRows Then
                        PopulateReports(tbFolderSelection.Text, ListView1)
                        Call TurnOnButtons()
                    Else
                        Call TurnOffButtons()
                    End If
                ' On ValidOld and invalid files the saved path is untouched, so the database that
                ' was open stays in use.
                Case DBFormat.ValidOld
                    MsgBox("The Database to be Opened is not in the New format. " & vbNewLine &
                           "Select Help/How To.. for instructions on how " & vbNewLine &
                           "to convert a database", MsgBoxStyle.Critical, "BELREBEX - Open Database")
                Case Else
                    MsgBox("The Database to be Opened is invalid. " & vbNewLine &
                           "Select Help/How To.. for instructions on how " & vbNewLine &
                           "to create a database", MsgBoxStyle.Critical, "BELREBEX - Open Database")
            End Select
        End If

    End Sub

    Private Sub CloseDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseDatabaseToolStripMenuItem.Click

        My.Settings.DBPath = Nothing
        tbxDBPath.Text = My.Settings.DBPath
        tbFolderSelection.Text = Nothing
        tvFolders.BeginUpdate()
        tvFolders.Nodes.Clear()
        tvFolders.EndUpdate()

        ListView1.BeginUpdate()
        ListView1.View = View.Details
        ListView1.Items.Clear()
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ListView1.EndUpdate()

        Call TurnOffButtons()
        LblReports.Text = "Reports (0 Evals / 0 Chief Evals / 0 Fit Reps)"
    End Sub

    ''' <summary>
    ''' Returns True only when the user picks an old-format file and ConvertOldDatabasetoNewDatabase
    ''' has been called on it; a cancelled dialog, a new-format file or an invalid file all return
    ''' False, and ConvertDatabaseToolStripMenuItem_Click refreshes the tree only on True.
    ''' </summary>
    Public Function PickAnOldDatabaseToConvert() As Boolean

        If Len(Trim(My.Settings.DBPath)) = 0 Then
            My.Settings.DBPath = "c:\"
        End If

        Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog With {
           .InitialDirectory = Trim(My.Settings.DBPath),
            .Filter = "Microsoft Office Access (*.accdb)|*.accdb",
           .FilterIndex = 1,
           .RestoreDirectory = True,
           .Title = "Pick an Old Database to Convert"
        }

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Select Case (IsThisTheNewDatabaseFormat(OpenFileDialog1.FileName.ToString))
                Case DBFormat.Valid
                    MsgBox("The Selected Database is not in the Old format. " & vbNewLine &
                           vbTab & "Select Help/Convert Database " & vbNewLine &
                           vbTab & "and pick a different Database", MsgBoxStyle.Critical, "BELREBEX - Convert Database")
                Case DBFormat.ValidOld
                    ConvertOldDatabasetoNewDatabase(OpenFileDialog1.FileName.ToString)
                    Return True

                Case Else
                    MsgBox("The Selected Database is in an invalid format. " & vbNewLine &
                           vbTab & "Select Help/Convert Database " & vbNewLine &
                           vbTab & "and pick a different Database", MsgBoxStyle.Critical, "BELREBEX - Convert Database")
            End Select
        End If
        Return False

    End Function

    Private Sub AddEval_Click(sender As Object, e As EventArgs) Handles AddEval.Click
        AddEval_And_Menu_Click()
    End Sub

    Private Sub EvaluationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EvaluationToolStripMenuItem.Click
        AddEval_And_Menu_Click()
    End Sub

    ''' <summary>
    ''' Shared by the button and the menu item. ScreenAction Create, id "0" and type Eval are set
    ''' before NF_Eval is shown, so they are in place when that form activates; this window stays
    ''' hidden until something makes it visible again.
    ''' </summary>
    Private Sub AddEval_And_Menu_Click()

        My.Settings.ScreenAction = "Create"
        tbRptId.Text = "0"
        tbRptType.Text = "Eval"

        NF_Eval.Visible = True
        Me.Visible = False
        NF_Eval.Activate()

    End Sub

    Private Sub PrintBlankEvaluationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintBlankEvaluationToolStripMenuItem.Click
        PrintBlankEval()
    End Sub

    Private Sub EditReport_Click(sender As Object, e As EventArgs) Handles EditReport.Click
        EditEval_and_Menu_Click()
    End Sub

    Private Sub EditReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditReportToolStripMenuItem.Click
        EditEval_and_Menu_Click()
    End Sub
    ''' <summary>
    ''' ScreenAction is set to Load even when tbRptType matches none of the three types, in which
    ''' case no form opens.
    ''' </summary>
    Private Sub EditEval_and_Menu_Click()
        My.Settings.ScreenAction = "Load"
        If tbRptType.Text = "Eval" Then
            NF_Eval.Visible = True
            Me.Visible = False
            NF_Eval.Activate()
        ElseIf tbRptType.Text = "FitRep" Then
            NF_FitRep.Visible = True
            Me.Visible = False
            NF_FitRep.Activate()
        ElseIf tbRptType.Text = "Chief" Then
            NF_Chief.Visible = True
            Me.Visible = False
            NF_Chief.Activate()
        End If

    End Sub

    ''' <summary>
    ''' Keeps the sort state in the header text. Example with a column titled Name: the first click
    ''' sorts ascending and shows "&gt; Name"; a second click sees the "&gt; " prefix, sorts
    ''' descending and shows "&lt; Name"; a third click sees "&lt; " and goes back to ascending.
    ''' Clicking a different column strips the prefix from the old header and starts the new one
    ''' ascending.
    ''' </summary>
    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick

        Dim clickedCol As ColumnHeader = Me.ListView1.Columns(e.Column)
        Dim sortOrder As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            sortOrder = System.Windows.Forms.SortOrder.Ascending
        Else
            ' Toggle sort order
            If clickedCol.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sortOrder = System.Windows.Forms.SortOrder.Descending
                Else
                    sortOrder = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                sortOrder = System.Windows.Forms.SortOrder.Ascending
            End If
            ' Substring(2) removes exactly the two-character prefix added below, which relies on
            ' every header stored in m_SortingColumn having been prefixed by this handler.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        m_SortingColumn = clickedCol

        If sortOrder = System.Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' A new sorter for the clicked column index and direction replaces the old one, and Sort
        ' then reorders the rows with it.
        ListView1.ListViewItemSorter = New ClsListviewSorter(e.Column, sortOrder)

        ListView1.Sort()

        ' The prefix changes the header's width, so the columns are resized after sorting.
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

    End Sub

    ''' <summary>
    ''' Opens the editor for whatever type and id the last selection change stored; a type other
    ''' than Eval, FitRep or Chief opens nothing.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick

        SelectReportItem = True

        My.Settings.ScreenAction = "Load"
        If tbRptType.Text = "Eval" Then
            NF_Eval.Visible = True
            Me.Visible = False
            NF_Eval.Activate()
        ElseIf tbRptType.Text = "FitRep" Then
            NF_FitRep.Visible = True
            Me.Visible = False
            NF_FitRep.Activate()
        ElseIf tbRptType.Text = "Chief" Then
            NF_Chief.Visible = True
            Me.Visible = False
            NF_Chief.Activate()
        End If

    End Sub

    ''' <summary>
    ''' Gaining focus enables the report actions even when no row is selected.
    ''' </summary>
    Private Sub ListView1_GotFocus(sender As Object, e As EventArgs) Handles ListView1.GotFocus

        Report_click()

    End Sub

    ''' <summary>
    ''' Fires on both selection and deselection; Report_click at the end sets SelectReportItem back
    ''' to True either way, so the value from e.IsSelected does not outlast this handler.
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged

        SelectReportItem = e.IsSelected

        ' Get the selected row data
        For Each item As ListViewItem In ListView1.SelectedItems
            ' SubItems 3 and 5 hold the report type and id. With several rows selected the loop
            ' leaves the last row's values, and with none the previous values stay.
            tbRptType.Text = item.SubItems.Item(3).Text
            tbRptId.Text = item.SubItems.Item(5).Text
        Next

        Report_click()

    End Sub

    ''' <summary>
    ''' Turns on every report-level action; TreeView1_NodeMouseClick turns the same set back off.
    ''' </summary>
    Private Sub Report_click()

        SelectReportItem = True

        EditReport.Enabled = SelectReportItem
        EditReportToolStripMenuItem.Enabled = SelectReportItem
        DeleteReport.Enabled = SelectReportItem
        DeleteReportsToolStripMenuItem.Enabled = SelectReportItem
        PrintReport.Enabled = SelectReportItem
        PrintReportToolStripMenuItem.Enabled = SelectReportItem
        ExportReport.Enabled = SelectReportItem
        ExportReportToolStripMenuItem.Enabled = SelectReportItem
        ValidateReport.Enabled = SelectReportItem
        ValidateReportToolStripMenuItem.Enabled = SelectReportItem
        PrintReportFrontPageToolStripMenuItem.Enabled = SelectReportItem
        PrintReportBackPageToolStripMenuItem.Enabled = SelectReportItem

    End Sub

    Private Sub AddFitRep_Click(sender As Object, e As EventArgs) Handles AddFitRep.Click
        Add_Fitrep_and_Menu_Click()
    End Sub

    Private Sub FitnessReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FitnessReportToolStripMenuItem.Click
        Add_Fitrep_and_Menu_Click()
    End Sub

    ''' <summary>
    ''' Same steps as AddEval_And_Menu_Click, with type FitRep and form NF_FitRep.
    ''' </summary>
    Private Sub Add_Fitrep_and_Menu_Click()

        My.Settings.ScreenAction = "Create"
        tbRptId.Text = "0"
        tbRptType.Text = "FitRep"

        NF_FitRep.Visible = True
        Me.Visible = False
        NF_FitRep.Activate()

    End Sub

    Private Sub DeleteReport_Click(sender As Object, e As EventArgs) Handles DeleteReport.Click

        ' Deletes only after a Yes answer, then reloads the current folder's reports so the
        ' removed row disappears; a No changes nothing.
        If MsgBox("Are you sure you want to delete?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "BELREBEX") = MsgBoxResult.Yes Then
            DeleteEvalFitRepRpt()
            PopulateReports(tbFolderSelection.Text, ListView1)
        End If

    End Sub

    Private Sub DeleteReportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteReportsToolStripMenuItem.Click

        ' Menu version of DeleteReport_Click, with the same confirm, delete and reload order.
        If MsgBox("Are you sure you want to delete?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "BELREBEX") = MsgBoxResult.Yes Then
            DeleteEvalFitRepRpt()
            PopulateReports(tbFolderSelection.Text, ListView1)
        End If

    End Sub

    Private Sub ConvertDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConvertDatabaseToolStripMenuItem.Click

        ' GetNodeCount(True) counts nested nodes too. Example: with no database loaded the total
        ' is 0 plus 0, caught below; one tree node and an empty list give 1 and go ahead; two
        ' folders, or one folder plus one report, give 2 and are refused.
        Select Case (tvFolders.GetNodeCount(True) + ListView1.Items.Count)
            Case 0
                MsgBox("Create a new Database First", MsgBoxStyle.Critical, "BELREBEX - Convert Database")

            Case 1
                ' The target must itself be in the new format, because the conversion writes into
                ' it; an old-format or invalid target is refused.
                Select Case (IsThisTheNewDatabaseFormat(My.Settings.DBPath.ToString))
                    Case DBFormat.Valid
                        If PickAnOldDatabaseToConvert() Then
                            ' After a conversion the tree and list are rebuilt from the target,
                            ' and the actions are turned on only if it now has rows.
                            PopulateFolders(tvFolders)
                            If dbHasRows Then
                                PopulateReports(tbFolderSelection.Text, ListView1)
                                Call TurnOnButtons()
                            Else
                                Call TurnOffButtons()
                            End If
                        End If

                    Case DBFormat.ValidOld
                        MsgBox("The Open Database is not in the New format. " & vbNewLine &
                           vbTab & "Select File/Close database " & vbNewLine &
                           vbTab & "then select File/Create Database " & vbNewLine &
                           vbTab & "then select Help/Convert Database", MsgBoxStyle.Critical, "BELREBEX - Convert Database")

                    Case Else
                        MsgBox("The Open Database is in an invalid format. " & vbNewLine &
                           vbTab & "Select File/Close database " & vbNewLine &
                           vbTab & "then select File/open Database " & vbNewLine &
                           vbTab & "then pick a different Database", MsgBoxStyle.Critical, "BELREBEX - Convert Database")
                End Select
            Case Else
                MsgBox("The Open Database must be empty to convert an Old Database into. " & vbNewLine &
                       vbTab & "Select File/Close database " & vbNewLine &
                       vbTab & "then select File/Create Database " & vbNewLine &
                       vbTab & "then select Help/Convert Database", MsgBoxStyle.Critical, "BELREBEX - Convert Database")

        End Select

    End Sub

    Private Sub AboutBELREBEXToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutBELREBEXToolStripMenuItem.Click
        NF_About.Show()

    End Sub

    Private Sub HowToToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HowToToolStripMenuItem.Click
        NF_HowTo.Show()
    End Sub

    Private Sub PrintReport_Click(sender As Object, e As EventArgs) Handles PrintReport.Click
        If tbRptType.Text = "FitRep" Then
            PrintFitRep()
        ElseIf tbRptType.Text = "Eval" Then
            PrintEval()
        ElseIf tbRptType.Text = "Chief" Then
            PrintChief()
        End If
    End Sub

    Private Sub PrintReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintReportToolStripMenuItem.Click
        If tbRptType.Text = "FitRep" Then
            PrintFitRep()
        ElseIf tbRptType.Text = "Eval" Then
            PrintEval()
        ElseIf tbRptType.Text = "Chief" Then
            PrintChief()
        End If
    End Sub


    Private Sub PrintBlankFitnessReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintBlankFitnessReportToolStripMenuItem.Click

        PrintBlankFitRep()

    End Sub

    Private Sub DeleteFolder_Click(sender As Object, e As EventArgs) Handles DeleteFolder.Click

        Delete_Folder_and_Menu_Click()

    End Sub

    Private Sub DeleteFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteFolderToolStripMenuItem.Click

        Delete_Folder_and_Menu_Click()

    End Sub

    ''' <summary>
    ''' Only folders without subfolders can be deleted; a node with child nodes is refused before
    ''' any confirmation. A node must be selected for its child count to be read.
    ''' </summary>
    Private Sub Delete_Folder_and_Menu_Click()

        Dim countnodes As Integer
        countnodes = tvFolders.SelectedNode.Nodes.Count
        If countnodes > 0 Then
            MsgBox("Before you can delete this folder, you must delete the associated subfolders.", MsgBoxStyle.Critical, "BELREBEX - Delete Folder")
        Else
            ' Uses OK/Cancel rather than Yes/No, and only OK deletes.
            If MsgBox("Delete this folder and all of its contents?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "BELREBEX - Delete Folder") = MsgBoxResult.Ok Then
                DeleteFolderParentChild()
            End If
        End If

    End Sub

    Private Sub AddFolder_Click(sender As Object, e As EventArgs) Handles AddFolder.Click
        Add_Folder_And_Menu_Click()

    End Sub

    Private Sub FolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FolderToolStripMenuItem.Click
        Add_Folder_And_Menu_Click()
    End Sub

    ''' <summary>
    ''' NF_Template serves both for adding and for editing a folder; ScreenAction Create here versus
    ''' Load in Edit_Folder_And_Menu_Click is the only difference between the two paths.
    ''' </summary>
    Private Sub Add_Folder_And_Menu_Click()

        My.Settings.ScreenAction = "Create"
        NF_Template.Visible = True
        Me.Visible = False
        NF_Template.Activate()

    End Sub

    Private Sub EditFolder_Click(sender As Object, e As EventArgs) Handles EditFolder.Click
        Edit_Folder_And_Menu_Click()
    End Sub
    Private Sub EditFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditFolderToolStripMenuItem.Click
        Edit_Folder_And_Menu_Click()

    End Sub

    Private Sub Edit_Folder_And_Menu_Click()
        My.Settings.ScreenAction = "Load"
        NF_Template.Visible = True
        Me.Visible = False
        NF_Template.Activate()
    End Sub

    ''' <summary>
    ''' A mouse click on any folder node turns off the report-level actions, the reverse of
    ''' Report_click.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvFolders.NodeMouseClick

        SelectReportItem = False

        EditReport.Enabled = SelectReportItem
        EditReportToolStripMenuItem.Enabled = SelectReportItem
        DeleteReport.Enabled = SelectReportItem
        DeleteReportsToolStripMenuItem.Enabled = SelectReportItem
        PrintReport.Enabled = SelectReportItem
        PrintReportToolStripMenuItem.Enabled = SelectReportItem
        ExportReportToolStripMenuItem.Enabled = SelectReportItem
        ExportReport.Enabled = SelectReportItem
        ValidateReport.Enabled = SelectReportItem
        ValidateReportToolStripMenuItem.Enabled = SelectReportItem
        PrintReportFrontPageToolStripMenuItem.Enabled = SelectReportItem
        PrintReportBackPageToolStripMenuItem.Enabled = SelectReportItem

    End Sub

    ''' <summary>
    ''' Opens the node in NF_Template in Load mode. The same double-click would also collapse an
    ''' expanded node, which BeforeCollapse cancels using the flag set in MouseDown.
    ''' </summary>
    Private Sub TreeView1_nodemouseDoubleClick(sender As Object, e As MouseEventArgs) Handles tvFolders.NodeMouseDoubleClick

        My.Settings.ScreenAction = "Load"

        SelectReportItem = False

        NF_Template.Visible = True
        Me.Visible = False
        NF_Template.Activate()

    End Sub

    Private Sub TreeView1_BeforeCollapse(sender As Object, e As TreeViewCancelEventArgs) Handles tvFolders.BeforeCollapse
        If DoubleClickMouse Then
            e.Cancel = True
            ' The flag is cleared after one use so a later collapse by the plus sign or the
            ' keyboard is not blocked.
            DoubleClickMouse = False
            SelectReportItem = False
        End If
    End Sub

    Private Sub TreeView1_MouseDown(sender As Object, e As MouseEventArgs) Handles tvFolders.MouseDown
        ' Clicks is 2 only on the second press of a double-click, so a single press clears the
        ' flag.
        DoubleClickMouse = (e.Clicks = 2)
    End Sub

    Private Sub TreeView1_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles tvFolders.BeforeExpand
        ' A double-click that expands a node has no collapse to suppress.
        DoubleClickMouse = False
    End Sub


    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CreateDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateDatabaseToolStripMenuItem.Click
        ' CreateDatabase signals success through its return value and leaves the new file in
        ' DBNewPath, which then becomes the open database.
        If CreateDatabase("Create Database") Then
            My.Settings.DBPath = My.Settings.DBNewPath
            tbxDBPath.Text = My.Settings.DBNewPath
            PopulateFolders(tvFolders)
            PopulateReports(tbFolderSelection.Text, ListView1)
            Call TurnOnButtons()
        End If
    End Sub

    Private Sub Import_Click(sender As Object, e As EventArgs) Handles Import.Click
        ActivateImportScreen_Click()
    End Sub

    Private Sub ImportDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportDataToolStripMenuItem.Click
        ActivateImportScreen_Click()
    End Sub

    ''' <summary>
    ''' Unlike the report and folder editors, the import, validate, search and date screens are
    ''' shown without hiding this window.
    ''' </summary>
    Private Sub ActivateImportScreen_Click()
        NF_Import.Visible = True
        NF_Import.Activate()
    End Sub

    Private Sub ValidateReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidateReportToolStripMenuItem.Click
        Validate_Report_And_Menu_Click()
    End Sub

    Private Sub ValidateReport_Click(sender As Object, e As EventArgs) Handles ValidateReport.Click
        Validate_Report_And_Menu_Click()

    End Sub

    Private Sub Validate_Report_And_Menu_Click()
        ' tbValidType is filled before NF_Validate is shown, so it is set by the time that form
        ' activates.
        NF_Validate.tbValidType.Text = "Report"
        NF_Validate.Visible = True
        NF_Validate.Activate()

    End Sub

    Private Sub ValidateFolder_Click(sender As Object, e As EventArgs) Handles ValidateFolder.Click
        Validate_Folder_And_Menu_Click()
    End Sub

    Private Sub ValidateFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidateFolderToolStripMenuItem.Click
        Validate_Folder_And_Menu_Click()
    End Sub

    Private Sub Validate_Folder_And_Menu_Click()
        NF_Validate.tbValidType.Text = "Folder"
        NF_Validate.Visible = True
        NF_Validate.Activate()
    End Sub

    Private Sub ExportReport_Click(sender As Object, e As EventArgs) Handles ExportReport.Click
        ' A new database file is created first, and the report is written into it only if creation
        ' succeeds; the id comes from the last selected row.
        If CreateDatabase("Export Report") Then
            SubExportReport(tbRptId.Text, My.Settings.DBNewPath)
        End If
    End Sub

    Private Sub ExportReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportReportToolStripMenuItem.Click
        If CreateDatabase("Export Report") Then
            SubExportReport(tbRptId.Text, My.Settings.DBNewPath)
        End If
    End Sub

    Private Sub ExportFolder_Click(sender As Object, e As EventArgs) Handles ExportFolder.Click
        If CreateDatabase("Export Folder") Then
            ' The folder is written before its reports, in that order, into the newly created
            ' file.
            SubExportFolder(tbFolderSelection.Text, My.Settings.DBNewPath)
            SubExportFolderReports(tbFolderSelection.Text, My.Settings.DBNewPath)
        End If
    End Sub

    Private Sub ExportFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportFolderToolStripMenuItem.Click
        If CreateDatabase("Export Folder") Then
            SubExportFolder(tbFolderSelection.Text, My.Settings.DBNewPath)
            SubExportFolderReports(tbFolderSelection.Text, My.Settings.DBNewPath)
        End If
    End Sub


    Private Sub PrintReportFrontPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintReportFrontPageToolStripMenuItem.Click
        ' Front and back pages dispatch on tbRptType the same way as the full print; an unmatched
        ' type prints nothing.
        If tbRptType.Text = "FitRep" Then
            PrintFitRepPg1()
        ElseIf tbRptType.Text = "Eval" Then
            PrintEvalPg1()
        ElseIf tbRptType.Text = "Chief" Then
            PrintChiefPg1()
        End If
    End Sub

    Private Sub PrintReportBackPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintReportBackPageToolStripMenuItem.Click
        If tbRptType.Text = "FitRep" Then
            PrintFitRepPg2()
        ElseIf tbRptType.Text = "Eval" Then
            PrintEvalPg2()
        ElseIf tbRptType.Text = "Chief" Then
            PrintChiefPg2()
        End If
    End Sub

    Private Sub PrintSummaryLetterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintSummaryLetterToolStripMenuItem.Click
        PrintBlankSummaryLtr()
    End Sub

    Private Sub PrintSummary_Click(sender As Object, e As EventArgs) Handles PrintSummary.Click

        ' Closing the default instance first means the next reference to NF_Summary gets a new
        ' form, so it opens without state from an earlier use.
        NF_Summary.Close()
        NF_Summary.Visible = True
        NF_Summary.Activate()

    End Sub

    Private Sub AddChief_Click(sender As Object, e As EventArgs) Handles AddChief.Click
        Add_Chief_And_Menu_Click()
    End Sub

    Private Sub ChiefEvaluationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChiefEvaluationToolStripMenuItem.Click
        Add_Chief_And_Menu_Click()
    End Sub

    ''' <summary>
    ''' Same steps as AddEval_And_Menu_Click, with type Chief and form NF_Chief.
    ''' </summary>
    Private Sub Add_Chief_And_Menu_Click()

        My.Settings.ScreenAction = "Create"
        tbRptId.Text = "0"
        tbRptType.Text = "Chief"

        NF_Chief.Visible = True
        Me.Visible = False
        NF_Chief.Activate()

    End Sub

    Private Sub PrintBlankChiefEvaluationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintBlankChiefEvaluationToolStripMenuItem.Click

        PrintBlankChief()

    End Sub

    Private Sub PrintFolder_Click(sender As Object, e As EventArgs) Handles PrintFolder.Click

        Print_Folder()

    End Sub

    Private Sub PrintFolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintFolderToolStripMenuItem.Click
        Print_Folder()

    End Sub

    Private Sub FindReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FindReportToolStripMenuItem.Click

        NF_Search.Visible = True
        NF_Search.Activate()

    End Sub

    Private Sub PeriodicDatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PeriodicDatesToolStripMenuItem.Click
        NF_PerDate.Visible = True
        NF_PerDate.Activate()

    End Sub

    Private Sub RateRankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RateRankToolStripMenuItem.Click
        NF_RankRate.Visible = True
        NF_RankRate.Activate()
    End Sub

    Private Sub InternetHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InternetHelpToolStripMenuItem.Click
        ' Hands off to HelpToolStripMenuItem_Click, which takes no arguments.
        HelpToolStripMenuItem_Click()
    End Sub


End Class
