' Copies folder and report records from the main Access database into another database over OleDb,
' creates a new database file from a template, and fills a folder tree and a report list from the
' import database. SubExportFolder reads one row from the main database's Folders table and writes
' its values over the row with FolderID 1 in the database at dbPath. SubExportFolderReports passes
' each report of that folder to SubExportReport with the same dbPath. CreateDatabase stores its
' chosen path in My.Settings.DBNewPath, and the two Populate routines read through
' AddDataDBImportPath. Every routine except CreateDatabase tests My.Settings.DBPath first, and
' when it is empty does nothing or only clears the control.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports BELREBEX.IdentifySettings
Imports BELREBEX.InputFacets

Partial Module ProceduresModule

    ''' <summary>
    ''' Copies one folder's fields over the target database's FolderID 1 row and sets Parent to 0,
    ''' so the copy becomes a root folder. If the source folder is not found, nothing is written.
    ''' folderID must be numeric text; CInt throws on anything else before any query runs.
    ''' </summary>
    Public Sub SubExportFolder(folderID As String, dbPath As String)

        '' If no settings stored yet, then nothing to load     
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub

        ' Source side: the connection string comes from the stored settings path, and
        ' AddDBProvider must add the provider before the connection is opened.
        Dim tempBuilder = AddDataSourceDBPath
        AddDBProvider(tempBuilder)

        Dim DBConnection1 As OleDbConnection = New OleDbConnection(tempBuilder.ConnectionString)
        DBConnection1.Open()
        ' The Finally closes the source connection even when the read or the nested update throws.
        Try

        Dim DBCommand = New OleDbCommand("Select * from Folders where FolderID = ?", DBConnection1)
        DBCommand.Parameters.Clear()
        ' Trimming lets padded text match, e.g. " 12 " becomes 12.
        DBCommand.Parameters.AddWithValue("FolderID", CInt(Trim(folderID)))
        Dim DBReader4 = DBCommand.ExecuteReader()

        If DBReader4.HasRows Then

            ' Only the first matching row is read, because FolderID identifies a single folder.
            DBReader4.Read()
            ' Target side: this connection string is built from the dbPath argument, not from
            ' settings.
            Dim tempBuilder2 = AddDataDBPath(dbPath)
            AddDBProvider(tempBuilder2)
            Dim DBConnection4 As OleDbConnection = New OleDbConnection(tempBuilder2.ConnectionString)
            DBConnection4.Open()
            Try
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
            ' must follow this SET list exactly. Adding, removing or reordering a column means
            ' changing both this SQL and the matching parameter line. Parent is a literal 0 and
            ' has no parameter. The target row is fixed as FolderID 1, so the target database must
            ' already contain that row.
            Dim DBCommand8 = New OleDbCommand("Update Folders Set " & "FolderName=?, Parent=0, FullName=?, Rate=?, Desig=?, SSN=?, Active=?, TAR=?, Inactive=?, " &
                                      "ATADSW=?, UIC=?, ShipStation=?, PromotionStatus=?, DateReported=?, Periodic=?, DetInd=?, Frocking=?, Special=?, " &
                                      "FromDate=?, ToDate=?, NOB=?, Regular=?, Concurrent=?, OpsCdr=?, PhysicalReadiness=?, " &
                                      "BilletSubcat=?, ReportingSenior=?, RSGrade=?, RSDesig=?, RSTitle=?, RSUIC=?, RSSSN=?, " &
                                      "Achievements=?, PrimaryDuty=?, Duties=?, DateCounseled=?, Counseler=?, " &
                                      "PROF=?, QUAL=?, EO=?, MIL=?, PA=?, TEAM=?, LEAD=?, MIS=?, TAC=?, " &
                                      "RecommendA=?, RecommendB=?, Rater=?, RaterDate=?, Comments=?, Qualifications=?, " &
                                      "PromotionRecom=?, SummarySP=?, SummaryProg=?, SummaryProm=?, SummaryMP=?, SummaryEP=?, RetentionYes=?, RetentionNo=?, " &
                                      "RSAddress=?, SeniorRater=?, SeniorRaterDate=?, StatementYes=?, StatementNo=?, RSInfo=?, AutoSummary=? Where FolderID=1 ", DBConnection4)
            ' The command is new, so Clear only guarantees that the first parameter added fills
            ' the first placeholder.
            DBCommand8.Parameters.Clear()
            DBCommand8.Parameters.AddWithValue("FolderName", DBReader4("FolderName"))
            DBCommand8.Parameters.AddWithValue("FullName", DBReader4("FullName"))
            DBCommand8.Parameters.AddWithValue("Rate", DBReader4("Rate"))
            DBCommand8.Parameters.AddWithValue("Desig", DBReader4("Desig"))
            DBCommand8.Parameters.AddWithValue("SSN", DBReader4("SSN"))
            DBCommand8.Parameters.AddWithValue("Active", DBReader4("Active"))
            DBCommand8.Parameters.AddWithValue("TAR", DBReader4("TAR"))
            DBCommand8.Parameters.AddWithValue("Inactive", DBReader4("Inactive"))

            DBCommand8.Parameters.AddWithValue("ATADSW", DBReader4("ATADSW"))
            DBCommand8.Parameters.AddWithValue("UIC", DBReader4("UIC"))
            DBCommand8.Parameters.AddWithValue("ShipStation", DBReader4("ShipStation"))
            DBCommand8.Parameters.AddWithValue("PromotionStatus", DBReader4("PromotionStatus"))
            DBCommand8.Parameters.AddWithValue("DateReported", DBReader4("DateReported"))
            DBCommand8.Parameters.AddWithValue("Periodic", DBReader4("Periodic"))
            DBCommand8.Parameters.AddWithValue("DetInd", DBReader4("DetInd"))
            DBCommand8.Parameters.AddWithValue("Frocking", DBReader4("Frocking"))
            DBCommand8.Parameters.AddWithValue("Special", DBReader4("Special"))

            DBCommand8.Parameters.AddWithValue("FromDate", DBReader4("FromDate"))
            DBCommand8.Parameters.AddWithValue("ToDate", DBReader4("ToDate"))
            DBCommand8.Parameters.AddWithValue("NOB", DBReader4("NOB"))
            DBCommand8.Parameters.AddWithValue("Regular", DBReader4("Regular"))
            DBCommand8.Parameters.AddWithValue("Concurrent", DBReader4("Concurrent"))
            DBCommand8.Parameters.AddWithValue("OpsCdr", DBReader4("OpsCdr"))
            DBCommand8.Parameters.AddWithValue("PhysicalReadiness", DBReader4("PhysicalReadiness"))

            DBCommand8.Parameters.AddWithValue("BilletSubcat", DBReader4("BilletSubcat"))
            DBCommand8.Parameters.AddWithValue("ReportingSenior", DBReader4("ReportingSenior"))
            DBCommand8.Parameters.AddWithValue("RSGrade", DBReader4("RSGrade"))
            DBCommand8.Parameters.AddWithValue("RSDesig", DBReader4("RSDesig"))
            DBCommand8.Parameters.AddWithValue("RSTitle", DBReader4("RSTitle"))
            DBCommand8.Parameters.AddWithValue("RSUIC", DBReader4("RSUIC"))
            DBCommand8.Parameters.AddWithValue("RSSSN", DBReader4("RSSSN"))
            DBCommand8.Parameters.AddWithValue("Achievements", DBReader4("Achievements"))

            DBCommand8.Parameters.AddWithValue("PrimaryDuty", DBReader4("PrimaryDuty"))
            DBCommand8.Parameters.AddWithValue("Duties", DBReader4("Duties"))
            ' DateCounseled is trimmed and cut to its first 8 characters, e.g. "abcdefghij"
            ' becomes "abcdefgh". A null stays DBNull, because CStr would throw on DBNull. CObj
            ' gives both branches of If the type Object.
            DBCommand8.Parameters.AddWithValue("DateCounseled", If(IsDBNull(DBReader4("DateCounseled")), DBNull.Value, CObj(Left(Trim(CStr(DBReader4("DateCounseled"))), 8))))
            ' Counseler is trimmed and cut to 20 characters in the same way, and a null again
            ' passes through as DBNull.
            DBCommand8.Parameters.AddWithValue("Counseler", If(IsDBNull(DBReader4("Counseler")), DBNull.Value, CObj(Left(Trim(CStr(DBReader4("Counseler"))), 20))))

            DBCommand8.Parameters.AddWithValue("PROF", DBReader4("PROF"))
            DBCommand8.Parameters.AddWithValue("QUAL", DBReader4("QUAL"))
            DBCommand8.Parameters.AddWithValue("EO", DBReader4("EO"))
            DBCommand8.Parameters.AddWithValue("MIL", DBReader4("MIL"))
            DBCommand8.Parameters.AddWithValue("PA", DBReader4("PA"))
            DBCommand8.Parameters.AddWithValue("TEAM", DBReader4("TEAM"))
            DBCommand8.Parameters.AddWithValue("LEAD", DBReader4("LEAD"))
            DBCommand8.Parameters.AddWithValue("MIS", DBReader4("MIS"))
            DBCommand8.Parameters.AddWithValue("TAC", DBReader4("TAC"))

            DBCommand8.Parameters.AddWithValue("RecommendA", DBReader4("RecommendA"))
            DBCommand8.Parameters.AddWithValue("RecommendB", DBReader4("RecommendB"))
            DBCommand8.Parameters.AddWithValue("Rater", DBReader4("Rater"))
            DBCommand8.Parameters.AddWithValue("RaterDate", DBReader4("RaterDate"))
            DBCommand8.Parameters.AddWithValue("Comments", DBReader4("Comments"))
            DBCommand8.Parameters.AddWithValue("Qualifications", DBReader4("Qualifications"))

            DBCommand8.Parameters.AddWithValue("PromotionRecom", DBReader4("PromotionRecom"))
            DBCommand8.Parameters.AddWithValue("SummarySP", DBReader4("SummarySP"))
            DBCommand8.Parameters.AddWithValue("SummaryProg", DBReader4("SummaryProg"))
            DBCommand8.Parameters.AddWithValue("SummaryProm", DBReader4("SummaryProm"))
            DBCommand8.Parameters.AddWithValue("SummaryMP", DBReader4("SummaryMP"))
            DBCommand8.Parameters.AddWithValue("SummaryEP", DBReader4("SummaryEP"))
            DBCommand8.Parameters.AddWithValue("RetentionYes", DBReader4("RetentionYes"))
            DBCommand8.Parameters.AddWithValue("RetentionNo", DBReader4("RetentionNo"))

            DBCommand8.Parameters.AddWithValue("RSAddress", DBReader4("RSAddress"))
            DBCommand8.Parameters.AddWithValue("SeniorRater", DBReader4("SeniorRater"))
            DBCommand8.Parameters.AddWithValue("SeniorRaterDate", DBReader4("SeniorRaterDate"))
            DBCommand8.Parameters.AddWithValue("StatementYes", DBReader4("StatementYes"))
            DBCommand8.Parameters.AddWithValue("StatementNo", DBReader4("StatementNo"))
            DBCommand8.Parameters.AddWithValue("RSInfo", DBReader4("RSInfo"))
            DBCommand8.Parameters.AddWithValue("AutoSummary", DBReader4("AutoSummary"))

            ' The returned row count is discarded, so a target database without a FolderID 1 row
            ' ends up unchanged.
            DBCommand8.ExecuteNonQuery()
            Finally
            DBConnection4.Close()
            End Try
        End If
        ' The reader stays open while the target update runs and is closed only afterwards, before
        ' its connection.
        DBReader4.Close()
        Finally
        DBConnection1.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Reports link to their folder through Parent text made of "a " and the folder number. Each
    ''' matching report is exported by its ReportID through SubExportReport into the same dbPath,
    ''' while this reader stays open on DBConnection1.
    ''' </summary>
    Public Sub SubExportFolderReports(folderID As String, dbPath As String)

        '' If no settings stored yet, then nothing to load    
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub

        Dim tempBuilder = AddDataSourceDBPath
        AddDBProvider(tempBuilder)
        Dim DBConnection1 As OleDbConnection = New OleDbConnection(tempBuilder.ConnectionString)
        DBConnection1.Open()

        Dim DBCommand = New OleDbCommand("Select * from Reports where parent = ? ", DBConnection1)
        DBCommand.Parameters.Clear()
        ' Parsing and re-formatting normalises the key, e.g. " 007" gives 7 and then "a 7", so
        ' padding and leading zeros still match.
        DBCommand.Parameters.AddWithValue("parent", "a " & CStr(CInt(Trim(folderID))))
        Dim DBReader1 = DBCommand.ExecuteReader()

        Do While DBReader1.Read
            SubExportReport(CStr(DBReader1("ReportID")), dbPath)
        Loop

        DBReader1.Close()
        DBConnection1.Close()

    End Sub


    ''' <summary>
    ''' Returns True only when the user confirms a file name in the save dialog. The new database is
    ''' produced by compacting the empty template into the chosen path with DAO, and that path is
    ''' kept in My.Settings.DBNewPath.
    ''' </summary>
    Public Function CreateDatabase(titleStr As String) As Boolean

        Dim dlg As New SaveFileDialog
        dlg.Title = "BELREBEX - " & titleStr
        dlg.Filter = "Microsoft Office Access (*.accdb)|*.accdb"

        If dlg.ShowDialog = DialogResult.OK Then

            ' The setting is appended directly after "\Data", so its value has to begin with its
            ' own path separator.
            Dim sourceFile As String = Application.StartupPath & "\Data" & My.Settings.DBACCDBPathEmpty
            Dim newAccess As New Microsoft.Office.Interop.Access.Dao.DBEngine()
            ' Any existing file at the chosen path is deleted first, because CompactDatabase needs
            ' a destination that does not yet exist.
            If System.IO.File.Exists(dlg.FileName) Then System.IO.File.Delete(dlg.FileName)
            newAccess.CompactDatabase(sourceFile, dlg.FileName)

            My.Settings.DBNewPath = dlg.FileName

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Rebuilds the tree from the import database's Folders rows that have a Parent. Rows with
    ''' Parent 0 become roots keyed by FolderID text. Every other row is added under the node whose
    ''' key equals its Parent, e.g. rows (Parent 0, ID 1) then (Parent 1, ID 4) put node 4 under
    ''' root 1. Sorting by Parent puts all roots first. A parent must already be in the tree when
    ''' its children are read; otherwise Find returns an empty array and folders(0) throws.
    ''' </summary>
    Public Sub PopulateImportFolders(tvFolders As TreeView)

        ' Without a stored DBPath the tree is only emptied, even though the rows themselves come
        ' from the import path.
        If Len(My.Settings.DBPath) <= 0 Then
            tvFolders.BeginUpdate()
            tvFolders.Nodes.Clear()
            tvFolders.EndUpdate()
        Else

            Dim tempBuilder = AddDataDBImportPath
            AddDBProvider(tempBuilder)
            Dim DBConnection1 As OleDbConnection = New OleDbConnection(tempBuilder.ConnectionString)
            DBConnection1.Open()

            Dim DBCommand = New OleDbCommand With {
                .Connection = DBConnection1,
                .CommandText = "Select * from Folders where Parent Is Not null order by Parent, FolderID"
            }
            Dim DBReader1 = DBCommand.ExecuteReader()

            ' BeginUpdate and EndUpdate stop the control repainting while every node is cleared
            ' and re-added.
            tvFolders.BeginUpdate()
            tvFolders.Nodes.Clear()

            Do While DBReader1.Read
                If CInt(DBReader1("Parent")) = 0 Then
                    tvFolders.Nodes.Add(CStr(DBReader1("FolderID")), CStr(DBReader1("FolderName")))
                Else
                    ' Find with searchAllChildren True looks through every level, so nesting can
                    ' go deeper than one level.
                    Dim folders = tvFolders.Nodes.Find(CStr(DBReader1("Parent")), True)
                    folders(0).Nodes.Add(CStr(CInt(DBReader1("FolderID"))), CStr(DBReader1("FolderName")))
                End If
            Loop


            ' Expanding everything shows the whole hierarchy at once.
            tvFolders.ExpandAll()
            tvFolders.EndUpdate()
            DBReader1.Close()
            DBConnection1.Close()
            DBConnection1.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Lists the import database's reports whose Parent is "a " followed by iFolderTag, sorted by
    ''' full name, one row per report in seven columns. The item text holds the rate, and the
    ''' subitems follow in column order. The folder number is also written into
    ''' NF_Import.tbImportTag.
    ''' </summary>
    Public Sub PopulateImportReports(iFolderTag As Integer, listView1 As ListView)

        If Len(My.Settings.DBPath) <= 0 Then
            listView1.BeginUpdate()
            listView1.View = View.Details
            listView1.Items.Clear()
            ' With no stored path, the items are cleared but any existing columns stay.
            listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            listView1.EndUpdate()
        Else
            Dim tempBuilder = AddDataDBImportPath
            AddDBProvider(tempBuilder)
            Dim DBConnection1 As OleDbConnection = New OleDbConnection(tempBuilder.ConnectionString)
            DBConnection1.Open()

            Dim DBCommand = New OleDbCommand("Select * from Reports where Parent = ? order by fullname", DBConnection1)
            DBCommand.Parameters.Clear()
            DBCommand.Parameters.AddWithValue("Parent", "a " & CStr(iFolderTag))
            Dim DBReader1 = DBCommand.ExecuteReader()

            listView1.BeginUpdate()

            ' set the view to details
            listView1.View = View.Details
            ' The columns are rebuilt on every call, so repeated calls do not add duplicate
            ' headers.
            listView1.Columns.Clear()
            listView1.Items.Clear()

            listView1.Columns.Add("Rank/Rate", -1, HorizontalAlignment.Left)
            listView1.Columns.Add("FullName", -1, HorizontalAlignment.Left)
            listView1.Columns.Add("SSN", -1, HorizontalAlignment.Left)
            listView1.Columns.Add("Report", -1, HorizontalAlignment.Left)
            listView1.Columns.Add("ToDate", -1, HorizontalAlignment.Left)
            listView1.Columns.Add("Record ID", -1, HorizontalAlignment.Left)
            listView1.Columns.Add("IsValidated", -1, HorizontalAlignment.Left)

            Do While DBReader1.Read
                Dim item = New ListViewItem() With {
                    .Text = If(IsDBNull(DBReader1("rate")), "", CStr(DBReader1("rate")))
                }
                ' For reports of type reportTypeChief, the name is built as "Last, First MI
                ' Suffix", and a null part becomes one space. E.g. LastName "X" and FirstName "Y"
                ' with MI and Suffix null give "X, Y" followed by four spaces.
                If Not IsDBNull(DBReader1("reporttype")) AndAlso CStr(DBReader1("reporttype")) = reportTypeChief Then
                    Dim fullName As String = If(IsDBNull(DBReader1("LastName")), " ", Trim(CStr(DBReader1("LastName")))) & ", " &
                                             If(IsDBNull(DBReader1("FirstName")), " ", Trim(CStr(DBReader1("FirstName")))) & " " &
                                             If(IsDBNull(DBReader1("MI")), " ", Trim(CStr(DBReader1("MI")))) & " " &
                                             If(IsDBNull(DBReader1("Suffix")), " ", Trim(CStr(DBReader1("Suffix"))))
                    item.SubItems.Add(fullName)
                Else
                    ' Every other report type shows the stored FullName, or 27 spaces when it is
                    ' null.
                    item.SubItems.Add(If(IsDBNull(DBReader1("FullName")), Space(27), CStr(DBReader1("FullName"))))
                End If

                item.SubItems.Add(If(Not IsDBNull(DBReader1("SSN")), CStr(DBReader1("SSN")), ""))
                item.SubItems.Add(If(Not IsDBNull(DBReader1("reporttype")), CStr(DBReader1("reporttype")), ""))
                item.SubItems.Add(If(Not IsDBNull(DBReader1("todate")), CStr(DBReader1("todate")), Nothing))
                ' ReportID and IsValidated are converted without a null test, so a null value in
                ' either column throws here.
                item.SubItems.Add(CStr(DBReader1("ReportID")))
                item.SubItems.Add(CStr(DBReader1("IsValidated")))

                listView1.Items.Add(item)
            Loop

            listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            listView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            listView1.EndUpdate()
            ' Only runs after a successful fill, so the textbox shows the folder number whose
            ' reports are listed.
            NF_Import.tbImportTag.Text = CStr(iFolderTag)
            DBReader1.Close()
            DBConnection1.Close()
            DBConnection1.Dispose()
        End If

    End Sub

End Module
