''' <summary>
''' Reads and writes the Summary and Folders tables for the NF_Summary and NF_Main forms through
''' OleDb. Each method opens its own connection from AddDataSourceDBPath after AddDBProvider is
''' applied to it. Every method except CheckAutoSummary returns at once when My.Settings.DBPath is
''' empty. The profile name in the NF_Summary combo box is the key: LoadSummaryDD fills the combo
''' box, InsertSummary adds a row, and UpdateSummary rewrites the row with that name. The
''' AutoSummary methods work on the Folders row whose FolderID is the integer typed in
''' NF_Main.tbFolderSelection, and OverrideAutoSummary works on every folder row at once.
''' </summary>
Module SummaryControllerModule
    Public Sub InsertSummary()

        ' The empty Then branch makes this a guard: with no database path set, nothing is written.
        If Len(My.Settings.DBPath) > 0 Then
        Else    ' no database specified
            Exit Sub
        End If
        ' Add a profile to the summary table.
        Dim addconnection As New OleDb.OleDbConnection
        Dim addcommand As OleDb.OleDbCommand

        Dim dbSourcePath = AddDataSourceDBPath
        AddDBProvider(dbSourcePath)
        addconnection.ConnectionString = dbSourcePath.ConnectionString
        addconnection.Open()
        addcommand = New OleDb.OleDbCommand("INSERT into Summary " &
                                            "(ProfileName, " &
                                            "OnTimeYes, " &
                                            "OnTimeNo, " &
                                            "ISICAddress, " &
                                            "EMail, " &
                                            "Phone) " &
                        "VALUES (?, ?, ?, ?, ?, ?) ", addconnection)

        addcommand.Parameters.Clear()
        addcommand.Parameters.AddWithValue("ProfileName", Trim(NF_Summary.CboSProfile.Text))
        ' A checked box is stored as -1 and an unchecked box as 0; the same encoding is used for
        ' the OnTimeNo box and in UpdateSummary.
        If NF_Summary.cbSOnTimeYes.Checked = True Then
            addcommand.Parameters.AddWithValue("OnTimeYes", -1)
        Else
            addcommand.Parameters.AddWithValue("OnTimeYes", 0)
        End If
        If NF_Summary.cbSOnTimeNo.Checked = True Then
            addcommand.Parameters.AddWithValue("OnTimeNo", -1)
        Else
            addcommand.Parameters.AddWithValue("OnTimeNo", 0)
        End If
        addcommand.Parameters.AddWithValue("ISICAddress", Trim(NF_Summary.tbSAddress.Text))
        addcommand.Parameters.AddWithValue("EMail", Trim(NF_Summary.tbSEMail.Text))
        addcommand.Parameters.AddWithValue("Phone", Trim(NF_Summary.tbSPhone.Text))
        addcommand.ExecuteNonQuery()
        addconnection.Close()
        ' Release resources
        addconnection.Dispose()

    End Sub
    Public Sub UpdateSummary()

        If Len(My.Settings.DBPath) > 0 Then
        Else
            Exit Sub
        End If

        ' Update a profile in the summary table.
        Dim updateconnection As New OleDb.OleDbConnection
        Dim updatecommand As OleDb.OleDbCommand

        Dim dbSourcePath = AddDataSourceDBPath
        AddDBProvider(dbSourcePath)
        updateconnection.ConnectionString = dbSourcePath.ConnectionString
        updateconnection.Open()
        ' With positional ? binding, the WHERE value must be added last, which is why ProfileName
        ' is the last parameter below. If no row has that name, nothing is updated and no row is
        ' created.
        updatecommand = New OleDb.OleDbCommand("UPDATE Summary SET " &
                        "OnTimeYes=?, " &
                        "OnTimeNo=?, " &
                        "ISICAddress=?, " &
                        "EMail=?, " &
                        "Phone=? " &
                        "WHERE ProfileName = ? ", updateconnection)

        updatecommand.Parameters.Clear()
        If NF_Summary.cbSOnTimeYes.Checked = True Then
            updatecommand.Parameters.AddWithValue("OnTimeYes", -1)
        Else
            updatecommand.Parameters.AddWithValue("OnTimeYes", 0)
        End If
        If NF_Summary.cbSOnTimeNo.Checked = True Then
            updatecommand.Parameters.AddWithValue("OnTimeNo", -1)
        Else
            updatecommand.Parameters.AddWithValue("OnTimeNo", 0)
        End If
        updatecommand.Parameters.AddWithValue("ISICAddress", Trim(NF_Summary.tbSAddress.Text))
        updatecommand.Parameters.AddWithValue("EMail", Trim(NF_Summary.tbSEMail.Text))
        updatecommand.Parameters.AddWithValue("Phone", Trim(NF_Summary.tbSPhone.Text))
        updatecommand.Parameters.AddWithValue("ProfileName", Trim(NF_Summary.CboSProfile.Text))
        updatecommand.ExecuteNonQuery()
        updateconnection.Close()
        ' Release resources
        updateconnection.Dispose()


    End Sub
    ''' <summary>
    ''' Returns the AutoSummary value of the selected folder, or -1 when no Folders row has that
    ''' FolderID. Unlike the other methods here, it does not check My.Settings.DBPath first.
    ''' </summary>
    Public Function CheckAutoSummary() As Integer

        ' Check AutoSummary setting for current selected folder
        ' initialize variables.
        CheckAutoSummary = -1
        Dim openconnection As New OleDb.OleDbConnection
        Dim opencommand As OleDb.OleDbCommand
        Dim openreader As OleDb.OleDbDataReader

        Dim dbSourcePath = AddDataSourceDBPath
        AddDBProvider(dbSourcePath)
        openconnection.ConnectionString = dbSourcePath.ConnectionString
        ' The folder text is converted before the connection opens, so an empty or non-numeric
        ' selection throws before any database work starts.
        Dim intFolderID As Integer = CType(NF_Main.tbFolderSelection.Text, Integer)
        ' Open database.
        openconnection.Open()
        opencommand = New OleDb.OleDbCommand("Select AutoSummary from Folders where " &
                                             "FolderID = ?", openconnection)
        opencommand.Parameters.Clear()
        opencommand.Parameters.AddWithValue("FolderID", intFolderID)
        openreader = opencommand.ExecuteReader
        ' Only the first returned row is read; if there are no rows, the -1 set above is kept.
        If openreader.HasRows = True Then
            openreader.Read()
            CheckAutoSummary = CType(openreader.Item("AutoSummary"), Integer)
        End If
        ' Close database and release resources.
        openreader.Close()
        openconnection.Close()
        openconnection.Dispose()


    End Function
    Public Sub UpdateFolderAutoSummary(intValue As Integer)

        If Len(My.Settings.DBPath) > 0 Then
        Else
            Exit Sub
        End If
        ' Update the AutoSummary setting of the selected folder.
        Dim updateconnection As New OleDb.OleDbConnection
        Dim updatecommand As OleDb.OleDbCommand

        Dim dbSourcePath = AddDataSourceDBPath
        AddDBProvider(dbSourcePath)
        updateconnection.ConnectionString = dbSourcePath.ConnectionString
        ' Same conversion as in CheckAutoSummary; it throws before the connection opens if the
        ' text is not an integer.
        Dim intFolderID As Integer = CType(NF_Main.tbFolderSelection.Text, Integer)
        updateconnection.Open()
        updatecommand = New OleDb.OleDbCommand("UPDATE Folders SET " &
                                               "AutoSummary=? " &
                                               "WHERE FolderID = ? ",
                                               updateconnection)
        updatecommand.Parameters.Clear()
        updatecommand.Parameters.AddWithValue("AutoSummary", intValue)
        updatecommand.Parameters.AddWithValue("FolderID", intFolderID)
        updatecommand.ExecuteNonQuery()
        updateconnection.Close()
        updateconnection.Dispose()


    End Sub
    Public Sub OverrideAutoSummary()

        ' Set AutoSummary to -1 in all records in the Folders table.
        If Len(My.Settings.DBPath) > 0 Then
        Else
            Exit Sub
        End If
        Dim updateconnection As New OleDb.OleDbConnection
        Dim updatecommand As OleDb.OleDbCommand

        Dim dbSourcePath = AddDataSourceDBPath
        AddDBProvider(dbSourcePath)
        updateconnection.ConnectionString = dbSourcePath.ConnectionString
        updateconnection.Open()
        ' The statement has no WHERE clause, so every row in Folders is changed.
        updatecommand = New OleDb.OleDbCommand("UPDATE Folders SET AutoSummary = ? ",
                                               updateconnection)
        updatecommand.Parameters.Clear()
        ' After this runs, CheckAutoSummary returns -1 for every existing folder, the same value
        ' it returns for a FolderID that is not found.
        updatecommand.Parameters.AddWithValue("AutoSummary", -1)
        updatecommand.ExecuteNonQuery()
        updateconnection.Close()
        updateconnection.Dispose()


    End Sub
    Public Sub LoadSummaryDD()

        If Len(My.Settings.DBPath) > 0 Then
        Else    ' no database specified
            Exit Sub
        End If

        Dim openconnection As New OleDb.OleDbConnection
        Dim opencommand As OleDb.OleDbCommand
        Dim openreader As OleDb.OleDbDataReader

        Dim dbSourcePath = AddDataSourceDBPath
        AddDBProvider(dbSourcePath)
        openconnection.ConnectionString = dbSourcePath.ConnectionString

        openconnection.Open()
        opencommand = New OleDb.OleDbCommand
        opencommand.Connection = openconnection
        opencommand.CommandText = "Select ProfileName " &
                                "from Summary where ProfileName is not Null"
        openreader = opencommand.ExecuteReader
        ' The combo box is cleared only after ExecuteReader succeeds, so if the query throws, the
        ' old entries stay in place.
        NF_Summary.CboSProfile.Items.Clear()
        Do While openreader.Read()
            NF_Summary.CboSProfile.Items.Add(openreader.Item("ProfileName"))
        Loop
        openreader.Close()
        openconnection.Close()
        ' Release resources
        openconnection.Dispose()

    End Sub

End Module
