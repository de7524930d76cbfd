''' <summary>
''' Loads the main form's folder tree and report list from the database named by My.Settings.DBPath,
''' and deletes single reports or whole folders. PopulateFolders picks a root folder and stores its
''' id in iParent and tbFolderSelection. It then builds up to seven levels of nodes, and each node's
''' Tag holds its folderid. PopulateReports fills the list for one folder id by matching
''' Reports.parent against "a " plus that id, then resets the report counts and the report buttons.
''' DeleteFolderParentChild runs its deletes, then calls PopulateFolders before PopulateReports, so
''' the list is reloaded for the root the refreshed tree has just selected. No method queries the
''' database when DBPath is empty.
''' </summary>
Module MainControllerModule

    ''' <summary>
    ''' Builds the tree with one nested query per level. Each level opens its own connection and
    ''' reader while the enclosing reader stays open, so a node's children are read right after the
    ''' node is added.
    ''' </summary>
    Public Sub PopulateFolders(ByVal tvFolders As TreeView)
        If Len(My.Settings.DBPath) > 0 Then
            Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(MyConnectionBuilder)
            Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
            Dim oledbReader As OleDb.OleDbDataReader
            Dim oledbCmd As New OleDb.OleDbCommand
            oledbConn.Open()
            oledbCmd.Connection = oledbConn
            ' Only the first row is used: the folder with the lowest non-null parent value becomes
            ' the root, and rows whose parent is null can never be the root.
            oledbCmd.CommandText = "Select * from Folders where parent is not null order by parent"
            oledbReader = oledbCmd.ExecuteReader

            ' Redraw stays suspended until EndUpdate after ExpandAll, so the many Adds below do
            ' not repaint one by one.
            tvFolders.BeginUpdate()
            tvFolders.Nodes.Clear()

            If oledbReader.HasRows Then

                oledbReader.Read()
                Dim tvFolder1ItemR As New TreeNode
                tvFolder1ItemR.Text = oledbReader.Item("foldername")
                tvFolder1ItemR.Tag = oledbReader.Item("folderid")
                ' iParent keeps the root id after this call, and DeleteFolderParentChild copies it
                ' back into tbFolderSelection.
                iParent = oledbReader.Item("folderid")
                tvFolders.Nodes.Add(tvFolder1ItemR)
                ' The root becomes the current folder, so the selected id and full path shown on
                ' the form match the node selected at the end.
                NF_Main.tbFolderSelection.Text = iParent
                NF_Main.tbFolderFullPath.Text = tvFolder1ItemR.Text     '30 Aug 09
                ' dbHasRoot decides at the end whether Nodes(0) is selected; when it is False no
                ' root node was added.
                dbHasRows = True
                dbHasRoot = True

            Else
                dbHasRows = False
                dbHasRoot = False
            End If

            ' The root reader and its connection are closed before the child queries open a fresh
            ' connection.
            oledbReader.Close()
            oledbConn.Close()
            oledbConn.Dispose()

            oledbConn = New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
            oledbConn.Open()
            ' Children are sorted by name and null names are skipped, so nodes are added in the
            ' same order the iRoot counters walk them.
            Dim oledbCmd1 As New OleDb.OleDbCommand("Select * from Folders where parent = ? and foldername is not null order by foldername", oledbConn)
            oledbCmd1.Parameters.Clear()
            oledbCmd1.Parameters.AddWithValue("parent", iParent)
            Dim oledbReader1 As OleDb.OleDbDataReader
            oledbReader1 = oledbCmd1.ExecuteReader
            ' iRoot1 is the index of the level-2 node just added under the root. It starts at 0
            ' and grows only once that node's subtree is done, so Nodes(0).Nodes(iRoot1) always
            ' addresses the current node; while the third child is being filled, iRoot1 is 2.
            Dim iRoot1 As Integer = 0
            Do While oledbReader1.Read
                Dim tvFolder1Item As New TreeNode
                tvFolder1Item.Text = oledbReader1.Item("foldername")
                tvFolder1Item.Tag = oledbReader1.Item("folderid")
                Dim iParent1 As Integer = oledbReader1.Item("folderid")
                tvFolders.Nodes(0).Nodes.Add(tvFolder1Item)

                ' A separate connection per level lets this reader run while the outer reader is
                ' still open. Each one is closed and disposed when its loop ends.
                Dim oledbConn2 As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
                oledbConn2.Open()
                Dim oledbCmd2 As New OleDb.OleDbCommand("Select * from Folders where parent = ? and foldername is not null order by foldername", oledbConn2)
                oledbCmd2.Parameters.Clear()
                oledbCmd2.Parameters.AddWithValue("parent", iParent1)
                Dim oledbReader2 As OleDb.OleDbDataReader
                oledbReader2 = oledbCmd2.ExecuteReader
                Dim iRoot2 As Integer = 0
                Do While oledbReader2.Read
                    Dim tvFolder2Item As New TreeNode
                    tvFolder2Item.Text = oledbReader2.Item("foldername")
                    tvFolder2Item.Tag = oledbReader2.Item("folderid")
                    Dim iParent2 As Integer = oledbReader2.Item("folderid")
                    ' With iRoot1 = 1 and iRoot2 = 0, this adds under Nodes(0).Nodes(1), the
                    ' root's second child, which then receives its first grandchild.
                    tvFolders.Nodes(0).Nodes(iRoot1).Nodes.Add(tvFolder2Item)

                    Dim oledbConn3 As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
                    oledbConn3.Open()
                    Dim oledbCmd3 As New OleDb.OleDbCommand("Select * from Folders where parent = ? and foldername is not null order by foldername", oledbConn3)
                    oledbCmd3.Parameters.Clear()
                    oledbCmd3.Parameters.AddWithValue("parent", iParent2)
                    Dim oledbReader3 As OleDb.OleDbDataReader
                    oledbReader3 = oledbCmd3.ExecuteReader
                    Dim iRoot3 As Integer = 0
                    Do While oledbReader3.Read
                        Dim tvFolder3Item As New TreeNode
                        tvFolder3Item.Text = oledbReader3.Item("foldername")
                        tvFolder3Item.Tag = oledbReader3.Item("folderid")
                        Dim iParent3 As Integer = oledbReader3.Item("folderid")
                        tvFolders.Nodes(0).Nodes(iRoot1).Nodes(iRoot2).Nodes.Add(tvFolder3Item)

                        Dim oledbConn4 As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
                        oledbConn4.Open()
                        Dim oledbCmd4 As New OleDb.OleDbCommand("Select * from Folders where parent = ? and foldername is not null order by foldername", oledbConn4)
                        oledbCmd4.Parameters.Clear()
                        oledbCmd4.Parameters.AddWithValue("parent", iParent3)
                        Dim oledbReader4 As OleDb.OleDbDataReader
                        oledbReader4 = oledbCmd4.ExecuteReader
                        Dim iRoot4 As Integer = 0
                        Do While oledbReader4.Read
                            Dim tvFolder4Item As New TreeNode
                            tvFolder4Item.Text = oledbReader4.Item("foldername")
                            tvFolder4Item.Tag = oledbReader4.Item("folderid")
                            ' From here on, iParent3 holds the id of the node just added at levels
                            ' five and six. AddWithValue has already taken the earlier value for
                            ' the running query, so overwriting it only feeds the next, deeper
                            ' query.
                            iParent3 = oledbReader4.Item("folderid")
                            tvFolders.Nodes(0).Nodes(iRoot1).Nodes(iRoot2).Nodes(iRoot3).Nodes.Add(tvFolder4Item)

                            Dim oledbConn5 As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
                            oledbConn5.Open()
                            Dim oledbCmd5 As New OleDb.OleDbCommand("Select * from Folders where parent = ? and foldername is not null order by foldername", oledbConn5)
                            oledbCmd5.Parameters.Clear()
                            oledbCmd5.Parameters.AddWithValue("parent", iParent3)
                            Dim oledbReader5 As OleDb.OleDbDataReader
                            oledbReader5 = oledbCmd5.ExecuteReader
                            Dim iRoot5 As Integer = 0
                            Do While oledbReader5.Read
                                Dim tvFolder5Item As New TreeNode
                                tvFolder5Item.Text = oledbReader5.Item("foldername")
                                tvFolder5Item.Tag = oledbReader5.Item("folderid")
                                iParent3 = oledbReader5.Item("folderid")
                                tvFolders.Nodes(0).Nodes(iRoot1).Nodes(iRoot2).Nodes(iRoot3).Nodes(iRoot4).Nodes.Add(tvFolder5Item)

                                Dim oledbConn6 As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
                                oledbConn6.Open()
                                Dim oledbCmd6 As New OleDb.OleDbCommand("Select * from Folders where parent = ? and foldername is not null order by foldername", oledbConn6)
                                oledbCmd6.Parameters.Clear()
                                oledbCmd6.Parameters.AddWithValue("parent", iParent3)
                                Dim oledbReader6 As OleDb.OleDbDataReader
                                oledbReader6 = oledbCmd6.ExecuteReader
                                ' Level-seven nodes are added without any further query, so they
                                ' never get children in the tree.
                                Do While oledbReader6.Read
                                    Dim tvFolder6Item As New TreeNode
                                    tvFolder6Item.Text = oledbReader6.Item("foldername")
                                    tvFolder6Item.Tag = oledbReader6.Item("folderid")
                                    tvFolders.Nodes(0).Nodes(iRoot1).Nodes(iRoot2).Nodes(iRoot3).Nodes(iRoot4).Nodes(iRoot5).Nodes.Add(tvFolder6Item)
                                Loop        '7th level subfolder

                                ' iRoot5 moves on only after the level-6 node's children are in
                                ' place, keeping it equal to that node's index among its siblings.
                                iRoot5 += 1
                                oledbReader6.Close()
                                oledbConn6.Close()
                                oledbConn6.Dispose()
                            Loop        '6th level subfolder
                            oledbReader5.Close()
                            oledbConn5.Close()
                            oledbConn5.Dispose()

                            iRoot4 += 1
                        Loop        '5th level subfolder
                        oledbReader4.Close()
                        oledbConn4.Close()
                        oledbConn4.Dispose()

                        iRoot3 += 1
                    Loop        '4th level of subfolders
                    oledbReader3.Close()
                    oledbConn3.Close()
                    oledbConn3.Dispose()

                    iRoot2 += 1
                Loop        'start (populate) 3rd level of subfolders
                oledbReader2.Close()
                oledbConn2.Close()
                oledbConn2.Dispose()

                iRoot1 += 1
            Loop        'start (populate) 2nd level subfolders
            oledbReader1.Close()
            oledbConn.Close()
            oledbConn.Dispose()

            ' ExpandAll runs before EndUpdate, so the whole expanded tree appears in one repaint.
            tvFolders.ExpandAll()
            tvFolders.EndUpdate()
            ' Selecting Nodes(0) requires a root node, which is why dbHasRoot is checked.
            If dbHasRoot Then
                tvFolders.SelectedNode = tvFolders.Nodes(0)
                tvFolders.Nodes(0).EnsureVisible()
            End If
        Else
            ' Without a database path the tree is simply emptied.
            tvFolders.BeginUpdate()
            tvFolders.Nodes.Clear()
            tvFolders.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Lists one folder's reports, counts Evals, Chief evals and FitReps for the label, and
    ''' disables every report action because the reloaded list has no selection. For example, 2
    ''' Evals and 1 Chief give "Reports (2 Evals / 1 Chief Evals / 0 Fit Reps)".
    ''' </summary>
    Public Sub PopulateReports(ByVal iFolderTag As Integer, ByVal listView1 As ListView)
        Dim iEvalCount As Integer = 0
        Dim iChiefCount As Integer = 0
        Dim iFitRepCount As Integer = 0

        If Len(My.Settings.DBPath) > 0 Then
            Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(MyConnectionBuilder)
            Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)

            Try
                oledbConn.Open()

                ' Reports.parent holds the folder id as text prefixed with "a ", so folder 12 is
                ' matched as "a 12".
                Dim oledbCmd As New OleDb.OleDbCommand("Select * from Reports where parent = ? order by fullname", oledbConn)
                oledbCmd.Parameters.Clear()
                oledbCmd.Parameters.AddWithValue("parent", "a " & CStr(iFolderTag))

                Dim oledbRdr As OleDb.OleDbDataReader = oledbCmd.ExecuteReader

                listView1.BeginUpdate()
                listView1.View = View.Details
                listView1.Columns.Clear()
                listView1.Items.Clear()
                ' Width -1 sizes each column to its content; the two AutoResize calls after
                ' loading then widen columns to fit both content and header.
                listView1.Columns.Add("Rank/Rate", -1, HorizontalAlignment.Left)
                listView1.Columns.Add("FullName", -1, HorizontalAlignment.Left)
                listView1.Columns.Add("SSN", -1, HorizontalAlignment.Left)
                listView1.Columns.Add("Report", -1, HorizontalAlignment.Left)
                listView1.Columns.Add("ToDate", -1, HorizontalAlignment.Left)
                listView1.Columns.Add("Record ID", -1, HorizontalAlignment.Left)
                listView1.Columns.Add("IsValidated", -1, HorizontalAlignment.Left)

                Do While oledbRdr.Read
                    Dim lvi As New ListViewItem()
                    lvi.Text = If(IsDBNull(oledbRdr("rate")), "", CStr(oledbRdr("rate")))

                    ' Chief rows build the name from parts, and any null part becomes a single
                    ' space. Doe, John, A and a null suffix give "Doe, John A  ".
                    If CStr(oledbRdr("reporttype")) = "Chief" Then
                        Dim fullname As String = (If(IsDBNull(oledbRdr("LastName")), " ", Trim(oledbRdr("LastName"))) & ", " &
                                       If(IsDBNull(oledbRdr("FirstName")), " ", Trim(oledbRdr("FirstName"))) & " " &
                                       If(IsDBNull(oledbRdr("MI")), " ", Trim(oledbRdr("MI"))) & " " &
                                       If(IsDBNull(oledbRdr("Suffix")), " ", Trim(oledbRdr("Suffix"))))
                        lvi.SubItems.Add(fullname)
                    Else
                        ' Other report types use the stored FullName, or 27 spaces when it is
                        ' null; the Space calls below likewise keep blank cells of fixed width.
                        lvi.SubItems.Add(If(IsDBNull(oledbRdr("FullName")), Space(27), CStr(oledbRdr("FullName"))))
                    End If
                    lvi.SubItems.Add(If(IsDBNull(oledbRdr("SSN")), Space(11), CStr(oledbRdr("SSN"))))
                    lvi.SubItems.Add(If(IsDBNull(oledbRdr("reporttype")), Space(5), CStr(oledbRdr("reporttype"))))
                    lvi.SubItems.Add(If(IsDBNull(oledbRdr("todate")), Space(10), CStr(oledbRdr("todate"))))
                    ' ReportID and IsValidated are converted without a DBNull check, so a null in
                    ' either makes CStr throw and the Catch reports it.
                    lvi.SubItems.Add(CStr(oledbRdr("ReportID")))
                    lvi.SubItems.Add(CStr(oledbRdr("IsValidated")))

                    listView1.Items.Add(lvi)

                    ' Types other than Eval, Chief and FitRep are listed but not counted.
                    If CStr(oledbRdr("reporttype")) = "Eval" Then
                        iEvalCount += 1
                    ElseIf CStr(oledbRdr("reporttype")) = "Chief" Then
                        iChiefCount += 1
                    ElseIf CStr(oledbRdr("reporttype")) = "FitRep" Then
                        iFitRepCount += 1
                    End If
                Loop
                listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                listView1.EndUpdate()

                oledbRdr.Close()

            Catch ex As Exception
                ' A row that breaks off the listing must not leave the list's drawing suspended.
                listView1.EndUpdate()
                ' This one HResult gets a message asking for the database to be converted; any
                ' other error shows its own message.
                If ex.HResult = -2147217904 Then
                    MsgBox("The Databse being Opened must be converted to the new format." & vbCrLf & vbTab &
                           "Select File/Close database " & vbCrLf & vbTab &
                           "then select File/Create Database " & vbCrLf & vbTab &
                           "then select Help/Convert Database", vbExclamation, "Error on Open Database")
                Else
                    MsgBox(ex.Message, vbExclamation, "Error on Open Database")
                End If
                ' Clearing DBPath makes later calls of these methods take their empty-path
                ' branches until a database path is set again.
                My.Settings.DBPath = Nothing
            Finally
                ' The connection is closed both after a normal load and after an error.
                If oledbConn IsNot Nothing Then
                    oledbConn.Close()
                    oledbConn.Dispose()
                End If
            End Try
        Else
            ' Without a database only the items are cleared; the columns stay as they were.
            listView1.BeginUpdate()
            listView1.View = View.Details
            listView1.Items.Clear()
            listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            listView1.EndUpdate()
        End If

        'Update report counts on the Main Form label
        NF_Main.LblReports.Text = "Reports" & " (" & CStr(iEvalCount) & " " & "Evals /" & " " & CStr(iChiefCount) & " " & "Chief Evals /" & " " & CStr(iFitRepCount) & " " & "Fit Reps)"
        ' Disable Edit/Delete/Print processes when no report is selected
        NF_Main.EditReport.Enabled = False
        NF_Main.EditReportToolStripMenuItem.Enabled = False
        NF_Main.DeleteReport.Enabled = False
        NF_Main.DeleteReportsToolStripMenuItem.Enabled = False
        NF_Main.PrintReport.Enabled = False
        NF_Main.PrintReportToolStripMenuItem.Enabled = False
        NF_Main.ExportReport.Enabled = False
        NF_Main.ExportReportToolStripMenuItem.Enabled = False
        NF_Main.PrintReportFrontPageToolStripMenuItem.Enabled = False
        NF_Main.PrintReportBackPageToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes the one report whose id is typed in tbRptId. CInt throws on non-numeric text, and an
    ''' id with no matching row deletes nothing.
    ''' </summary>
    Public Sub DeleteEvalFitRepRpt()
        'Delete a selected report 
        If Len(My.Settings.DBPath) > 0 Then
            Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(MyConnectionBuilder)
            Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
            oledbConn.Open()

            Dim oledbCmd As New OleDb.OleDbCommand("Delete from Reports where reportid = ?", oledbConn)
            oledbCmd.Parameters.Clear()
            oledbCmd.Parameters.AddWithValue("reportid", CInt(NF_Main.tbRptId.Text))
            oledbCmd.ExecuteNonQuery()

            oledbConn.Close()
            oledbConn.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Reports are deleted first, using the "a " plus id form that PopulateReports matches; then
    ''' the folder row is deleted by its numeric id. Only rows tied directly to that id are touched.
    ''' </summary>
    Public Sub DeleteFolderParentChild()
        'Delete a selected parent folder AND all reports contained within it
        If Len(My.Settings.DBPath) > 0 Then
            Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(MyConnectionBuilder)
            Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
            oledbConn.Open()

            Dim oledbCmd As New OleDb.OleDbCommand("Delete from Reports where parent = ? ", oledbConn)
            oledbCmd.Parameters.Clear()
            oledbCmd.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
            oledbCmd.ExecuteNonQuery()

            oledbConn.Close()
            oledbConn.Dispose()

            oledbConn = New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
            oledbConn.Open()

            oledbCmd = New OleDb.OleDbCommand("Delete from Folders where folderid = ? ", oledbConn)
            oledbCmd.Parameters.Clear()
            oledbCmd.Parameters.AddWithValue("folderid", CInt(NF_Main.tbFolderSelection.Text))
            oledbCmd.ExecuteNonQuery()

            oledbConn.Close()
            oledbConn.Dispose()

            ' iParent is the root id from the last PopulateFolders, so the root becomes the
            ' current folder. PopulateFolders sets it again from the refreshed data before
            ' PopulateReports reads tbFolderSelection.
            NF_Main.tbFolderSelection.Text = iParent
            PopulateFolders(NF_Main.tvFolders)

            PopulateReports(CInt(NF_Main.tbFolderSelection.Text), NF_Main.ListView1)

            ' Enable 'Add' processes which can now be done after Delete
            NF_Main.AddEval.Enabled = True
            NF_Main.AddFitRep.Enabled = True
            ' Enable 'New' processes which can now be done after Delete
            NF_Main.NewToolStripMenuItem.Enabled = True
        End If
    End Sub

End Module
