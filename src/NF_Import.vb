Public Class NF_Import

    Private Sub NF_Import_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        NF_Main.Visible = True
        Me.Visible = False
        Me.Close()
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        Dim x As Integer

        ' Node names hold folder IDs; a name that is not numeric throws on this implicit
        ' conversion.
        x = TreeView1.SelectedNode.Name

        tbImportTag.Text = x

        PopulateImportReports(x, ListView1)

    End Sub

    Private Sub CmdImport_Click(sender As Object, e As System.EventArgs) Handles cmdImport.Click

        ' Project Folder to be imported
        Dim x As Integer  ' this is the inbound intersticial folder ID

        ' report to be imported 
        Dim sub_item As ListViewItem

        ' where we are now
        Dim current_node As Integer

        Me.Cursor = Cursors.WaitCursor

        ' A node must be selected in the main folder tree, and in this tree when no reports are selected.
        current_node = NF_Main.tvFolders.SelectedNode.Level

        ' this accounts for multiple reports being selected by the user.
        ' if this is the case, then they all end up in the same project folder
        If (ListView1.SelectedItems.Count > 0) Then

            ' the Tag of the selected node is the ID of the node that the reports come into
            For Each sub_item In ListView1.SelectedItems
                ' Index 5 is the sixth column of the report list. Every selected report goes into
                ' the folder selected in the main tree, not the one picked here.
                SubImportReport(sub_item.SubItems(5).Text, NF_Main.tvFolders.SelectedNode.Tag)
            Next
        Else
            ' here is where you can select the whole subfolder and drag it out
            If (current_node = 6) Then
                ' The wait cursor is dropped while the message is shown, then restored.
                Me.Cursor = Cursors.Default
                ' The button clicked is ignored; both OK and Cancel continue the same way.
                MsgBox("Action not allowed; see User Manual for guidance.", MsgBoxStyle.OkCancel, "BELREBEX")
                Me.Cursor = Cursors.WaitCursor
            Else
                x = TreeView1.SelectedNode.Name
                SubImportFolder(x)
                SubImportFolderReports(x)
            End If
        End If

        ' so that the Summary fields are accurate, force an override of Evaluators Report status
        OverrideAutoSummary()

        ' Reload the main view so the imported folders and reports show up.
        PopulateFolders(NF_Main.tvFolders)
        PopulateReports(NF_Main.tbFolderSelection.Text, NF_Main.ListView1)

        NF_Main.AddEval.Enabled = True
        NF_Main.AddFitRep.Enabled = True
        NF_Main.NewToolStripMenuItem.Enabled = True

        NF_Main.Visible = True

        Me.Cursor = Cursors.Default

        Me.Visible = False
        Me.Close()

    End Sub

    Private Sub NF_Import_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Dim userSelection As System.Windows.Forms.DialogResult
        Dim format As Integer

        ' A blank or whitespace-only path falls back to the drive root.
        If (Len(Trim(My.Settings.DBImportPath)) = 0) Then
            My.Settings.DBImportPath = "c:\"
        End If

        Dim Selection As New System.Windows.Forms.OpenFileDialog

        With Selection
            .InitialDirectory = Trim(My.Settings.DBImportPath)
            .Filter = "Microsoft Office Access (*.accdb)|*.accdb"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Title = "Pick Database to Import"
        End With

        userSelection = Selection.ShowDialog()

        If (userSelection = Windows.Forms.DialogResult.OK) Then
            ' 1 means the new format and 2 the old one; anything else is rejected. Every outcome
            ' other than 1 closes the form.
            format = IsThisTheNewDatabaseFormat(Selection.FileName.ToString)
            If (format = DBFormat.Valid) Then    ' this is the correct format
                tbImportSelection.Text = Selection.FileName.ToString
                My.Settings.DBImportPath = Selection.FileName.ToString
                PopulateImportFolders(TreeView1)
                ' Shows the reports of folder ID 1 before the user picks a node.
                PopulateImportReports(1, ListView1)
                ListView1.FullRowSelect = True
            ElseIf (format = DBFormat.ValidOld) Then
                MsgBox("The Selected Database is in an Old format. " + vbCrLf +
                       vbTab + "Select Help/How To.. for instructions on how " + vbCrLf +
                       vbTab + "to convert a Database", vbCritical, "BELREBEX - Import Database")
                Me.Visible = False
                Me.Close()
            Else  ' this is the wrong format

                MsgBox("The selected Database is not in the New format. " + vbCrLf +
                       "Pick a different Database to import ", vbCritical, "BELREBEX - Import Database")
                Me.Visible = False
                Me.Close()

            End If
        Else
            Me.Visible = False
            Me.Close()
        End If



    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Visible = False
        Me.Close()
    End Sub
End Class
