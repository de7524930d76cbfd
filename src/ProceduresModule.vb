' Provides shared helpers for the application. One routine spell-checks a TextBox by sending its
' text through a Word document by way of the clipboard. Another searches forward through the
' Reports table and selects the hit in the main form's folder tree and list view. Lookup routines
' turn a rank or rate into a pay grade and then into the closing date of a periodic report, and
' three classifiers sort a rate into enlisted, chief or officer by its text. Module-level fields
' hold state that forms share: SpellCheck reports its outcome through spellWorking, and the
' database helpers clear dbType when their connection cannot open.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Partial Module ProceduresModule

    Private Const theUrl = "https://www.mynavyhr.navy.mil/Career-Management/Performance-Evaluation/"

    Public Const applicationName As String = "BELREBEX"
    Public Const defaultScreenAction As String = "Default"
    Public Const loadScreenAction As String = "Load"
    Public Const createScreenAction As String = "Create"
    Public Const updateScreenAction As String = "Update"
    Public Const reportTypeChief As String = "Chief"
    Public Const reportTypeFitRep As String = "FitRep"
    Public Const reportTypeEval As String = "Eval"
    ''' <summary>
    ''' A custom .NET date format with no separators: two-digit year, abbreviated month name, then
    ''' two-digit day.
    ''' </summary>
    Public Const standardMilDateFmt As String = "yyMMMdd"

    Public dbHasRows As Boolean = False
    Public dbHasRoot As Boolean = False
    ''' <summary>
    ''' Set True after a completed check or when the box is blank, because a blank box needs no
    ''' check. Set False after any failure, so callers read it once SpellCheck returns.
    ''' </summary>
    Public spellWorking As Boolean = False
    Public dbType As String = Nothing
    Public iParent As Integer = 0
    Public WfDevicesArray() As String

    Public oldFileFormat As Single = 31.0
    Public performBlockArray As New List(Of PerformBlockClass)
    Public traitBlockArray As New List(Of TraitBlockClass)
    Public promRecomArray As New List(Of PromRecomClass)
    Public rankRateArray As New List(Of RankRateClass)
    Public rrRankRateArray As New List(Of RankRateClass)

    Public Sub SpellCheck(ByVal yourTextbox As TextBox)
        Dim msWordApp As Object = Nothing
        Try
            ' Blank or whitespace-only text skips Word entirely and still counts as a success.
            If Len(Trim(yourTextbox.Text)) = 0 Then
                spellWorking = True
                Return
            End If
            msWordApp = CreateObject("Word.Application")
            If IsNothing(msWordApp) Then
                MsgBox("MS Word must be installed to perform spelling checks",, "Spell check is not available")
                spellWorking = False : Exit Sub
            End If
            ' Word is reached through late binding and reflection, so no interop assembly is
            ' referenced. Documents.Add opens a fresh empty document to hold the text.
            Dim wordDocs As Object = msWordApp.GetType().InvokeMember("Documents",
                                                                Reflection.BindingFlags.GetProperty,
                                                                Nothing,
                                                                msWordApp,
                                                                Nothing)
            Dim wordDoc As Object = wordDocs.GetType().InvokeMember("Add",
                                                                Reflection.BindingFlags.InvokeMethod,
                                                                Nothing,
                                                                wordDocs,
                                                                Nothing)
            With msWordApp
                .Visible = True
                .WindowState = 0
                ' The application window is visible but placed far above the screen area while the
                ' spelling dialog runs.
                .Top = -3000
            End With
            ' The text travels into and out of Word through the system clipboard, which replaces
            ' whatever the user had copied.
            Clipboard.SetDataObject(yourTextbox.Text)
            With wordDoc
                .Content.Paste()
                .Activate()
                .CheckSpelling()
                ' After CheckSpelling returns, the whole corrected content is copied back, and the
                ' box is updated only if the clipboard then holds text.
                .Content.Copy()
                Dim iData As System.Windows.Forms.IDataObject = Clipboard.GetDataObject()
                If iData.GetDataPresent(DataFormats.Text) Then
                    yourTextbox.Text = CType(iData.GetData(DataFormats.Text), String)
                End If
                ' Marking the document as saved lets Close run without a save prompt.
                .Saved = True
                .Close()
            End With
            msWordApp.Quit()
            ' Clearing the reference keeps the Finally block from quitting Word a second time
            ' after a successful run.
            msWordApp = Nothing
            spellWorking = True
        Catch ex As COMException
            spellWorking = False
            MsgBox("MS Word must be installed to perform spelling checks", MsgBoxStyle.Exclamation, "Error on Spell Check")
        Catch ex As Exception
            spellWorking = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error on Spell Check")
        Finally
            If msWordApp IsNot Nothing Then
                Try
                    ' On the failure paths Word is still running, so Quit(0) closes it without
                    ' saving changes, and any error from that call is swallowed.
                    msWordApp.Quit(0)
                Catch
                End Try
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Searches forward from the report id in the search form's id box. Rows with a greater
    ''' ReportID are read in id order, and the first match is written back to the id and folder
    ''' boxes: a name substring or an exact SSN, depending on which option is checked. Because the
    ''' next call starts after that id, repeated clicks step through the matches. When nothing
    ''' further matches, the id box is cleared so the next search restarts from 0.
    ''' </summary>
    Public Sub Find_Report()
        Dim MyConnection_Search As OleDbConnection
        Dim MyDatareader As OleDbDataReader
        Dim MyCommand4 As OleDbCommand
        Dim thisitem As System.Windows.Forms.ListViewItem
        Dim Folder As String

        Dim connBuilder As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
        IdentifySettings.AddDBProvider(connBuilder)
        MyConnection_Search = New OleDbConnection(connBuilder.ConnectionString)
        MyConnection_Search.Open()
        Try
        MyCommand4 = New OleDbCommand("Select * from Reports where ReportId > ? order by ReportID ", MyConnection_Search)
        NF_Search.tbSRptId.Text = If(String.IsNullOrEmpty(NF_Search.tbSRptId.Text), "0", NF_Search.tbSRptId.Text)
        MyCommand4.Parameters.Clear()
        MyCommand4.Parameters.AddWithValue("ReportId", CInt(NF_Search.tbSRptId.Text))
        MyDatareader = MyCommand4.ExecuteReader()
        ' SearchAgain stays True until the first hit; after that the remaining rows are still read
        ' but ignored.
        Dim SearchAgain As Boolean = True
        Do While MyDatareader.Read()
            If NF_Search.cbSName.Checked Then
                ' A name hit is a substring test, so a criteria of "SMI" matches a FullName of
                ' "SMITH JOHN".
                If IsDBNull(MyDatareader!FullName) = False AndAlso InStr(CStr(MyDatareader!FullName), UCase(Trim(NF_Search.tbSCriteria.Text))) > 0 AndAlso SearchAgain Then
                    NF_Search.tbSRptId.Text = MyDatareader!ReportID
                    NF_Search.tbSFolderID.Text = MyDatareader!Parent
                    NF_Search.cmdSFind.Text = "Find Next"
                    SearchAgain = False
                End If
            ElseIf NF_Search.cbSSSN.Checked AndAlso IsDBNull(MyDatareader!SSN) = False AndAlso Len(Trim(CStr(MyDatareader!SSN))) > 0 AndAlso CStr(MyDatareader!SSN) = NF_Search.tbSCriteria.Text AndAlso SearchAgain Then
                NF_Search.tbSRptId.Text = MyDatareader!ReportID
                NF_Search.tbSFolderID.Text = MyDatareader!Parent
                NF_Search.cmdSFind.Text = "Find Next"
                SearchAgain = False
            End If
        Loop
        MyDatareader.Close()
        Folder = Nothing

        ' No hit leaves the folder box as it was and resets the button caption to "Find".
        If SearchAgain Then
            MsgBox(UCase(NF_Search.tbSCriteria.Text) & " Not Found", MsgBoxStyle.Information, "Search Results")
            NF_Search.tbSRptId.Text = ""
            NF_Search.cmdSFind.Text = "Find"
        Else

            MyCommand4 = New OleDbCommand("Select FolderName from Folders Where FolderID = ? ", MyConnection_Search)
            NF_Search.tbSFolderID.Text = If(NF_Search.tbSFolderID.Text, "0")
            MyCommand4.Parameters.Clear()
            ' The hit's Parent is "a " and the folder id, so the id starts at the third character.
            MyCommand4.Parameters.AddWithValue("FolderID", Mid(NF_Search.tbSFolderID.Text, 3))
            MyDatareader = MyCommand4.ExecuteReader()
            ' If the folder id has no row, Folder stays Nothing and the tree is left alone, but
            ' the list view is still scanned.
            If MyDatareader.HasRows Then
                MyDatareader.Read()
                Folder = MyDatareader!FolderName
            End If
            If Folder IsNot Nothing Then Call FindInTreeView(NF_Main.tvFolders.Nodes, Folder)
            Dim listViewItems As System.Windows.Forms.ListView.ListViewItemCollection = NF_Main.ListView1.Items
            ' Column 5 of each list row holds the value compared with the hit's ReportID. A
            ' matching row is selected, focused and scrolled into view.
            For Each thisitem In listViewItems
                If NF_Search.tbSRptId.Text = thisitem.SubItems.Item(5).Text Then
                    Dim selectedindex As Integer = thisitem.Index
                    NF_Main.Focus()
                    NF_Main.ListView1.FullRowSelect = True
                    NF_Main.ListView1.Items(selectedindex).Selected = True
                    NF_Main.ListView1.Select()
                    NF_Main.ListView1.Items(selectedindex).Focused = True
                    NF_Main.ListView1.Items(selectedindex).EnsureVisible()
                End If
            Next
        End If

        Finally
        ' This cleanup runs on every exit, including when a query throws. An
        ' ObjectDisposedException from an already closed reader is ignored before the connection
        ' is closed.
        Try
            If MyDatareader IsNot Nothing Then MyDatareader.Close()
        Catch ex As ObjectDisposedException
        End Try
        MyConnection_Search.Close() : MyConnection_Search.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Walks every node depth first and compares its text case-insensitively. Each match becomes
    ''' the SelectedNode, so the last match in traversal order ends up selected. Each non-matching
    ''' node has its BackColor reset to the tree's background.
    ''' </summary>
    Public Sub FindInTreeView(ByVal tncoll As TreeNodeCollection, ByVal strNode As String)
        For Each tn As TreeNode In tncoll
            If tn.Text.ToLower = strNode.ToLower Then
                tn.TreeView.SelectedNode = tn
            Else
                tn.BackColor = tn.TreeView.BackColor
            End If
            Call FindInTreeView(tn.Nodes, strNode)
        Next tn
    End Sub

    ''' <summary>
    ''' Returns the periodic report's ToDate as "MM/dd/yy". A blank rate shows a message and returns
    ''' "". The rate "CMDCS" uses the fixed day NOV15. Any other rate is turned into a pay grade,
    ''' then the PerDates row for that status and grade gives a month-and-day string, which is moved
    ''' to its next occurrence.
    ''' </summary>
    Public Function PopulateToDate(mbrRate As String, active As Boolean, inactive As Boolean, tar As Boolean, atadsw As Boolean) As String
        Dim mbrStatus As String
        ' Select Case True takes the first flag that is True, so active wins over tar when both
        ' are set; with no flag set the status is "I".
        Select Case True
            Case active
                mbrStatus = "A"
            Case tar
                mbrStatus = "T"
            Case inactive, atadsw
                mbrStatus = "I"
            Case Else
                mbrStatus = "I"
        End Select
        If Len(Trim(mbrRate)) = 0 Then
            MsgBox("Grade/Rate is required to determine the ToDate of the Periodic Report ", MsgBoxStyle.Critical, "BELREBEX Error")
            Return ""
        ElseIf mbrRate = "CMDCS" Then
                Return CalculateToDateValue("NOV15")
        End If

        Dim payGrade As String = RateToPayGrade(mbrRate)
        ' An unknown rate returns an empty string with no message, because RateToPayGrade found no row.
        If Len(Trim(payGrade)) = 0 Then Return ""

        Dim MyConnection As OleDbConnection
        Dim perDatesReader As OleDbDataReader
        Dim myCommand As OleDbCommand

        Dim connBuilder As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(connBuilder)
        MyConnection = New OleDbConnection(connBuilder.ConnectionString)
        Try
            MyConnection.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error on To Date")
            MyConnection.Close()
            MyConnection.Dispose()
            dbType = Nothing
            ' A failed open shows the error, clears dbType and returns Nothing rather than an
            ' empty string.
            Return Nothing
        End Try
        myCommand = New OleDbCommand("Select * from PerDates where PerCLASS= ? and PerGRADE = ? ", MyConnection)
        myCommand.Parameters.Clear()
        myCommand.Parameters.AddWithValue("PerCLASS", mbrStatus)
        myCommand.Parameters.AddWithValue("PerGRADE", payGrade)
        perDatesReader = myCommand.ExecuteReader
        Dim sDate As String = ""
        ' Only the first PerDates row for the status and grade is used; no row at all gives
        ' "Grade/Rate invalid" and an empty result.
        If perDatesReader.HasRows Then
            perDatesReader.Read()
            sDate = CalculateToDateValue(perDatesReader!PerDATE)
            If Len(Trim(sDate)) = 0 Then MsgBox("Grade/Rate is required to determine the ToDate of the Periodic Report ", MsgBoxStyle.Critical, "BELREBEX Error")
        Else
            MsgBox("Grade/Rate invalid", MsgBoxStyle.Critical, "BELREBEX Error")
        End If
        perDatesReader.Close()
        perDatesReader.Dispose()
        MyConnection.Close()
        Return sDate
    End Function

    ''' <summary>
    ''' Takes a month-and-day string, prefixes the current year and parses the result; if that date
    ''' has already passed, the next year is used instead. For example, "NOV15" gives "11/15/"
    ''' followed by the two-digit year. A February input always returns the month's last day for the
    ''' chosen year, so in a leap year the day is 29.
    ''' </summary>
    Private Function CalculateToDateValue(ByVal inputstrDate As String) As String
        Dim yyyy As Integer = DatePart("YYYY", Today)
        Dim strDate As String = yyyy & inputstrDate
        ' Today itself does not count as passed, so a date equal to today keeps the current year.
        If DateValue(strDate) < DateValue(Today.ToString) Then
            yyyy = DatePart("YYYY", Today) + 1
            strDate = yyyy & inputstrDate
        End If
        Dim mm As String = Format(Month(strDate), "00")
        If mm = "02" Then
            Return mm & "/" & Date.DaysInMonth(
                yyyy, Integer.Parse(mm)
            ) & "/" & Mid(CStr(yyyy), 3, 2)
        Else
            ' The day comes from the last two characters of the input, so inputs need a two-digit
            ' day.
            Return mm & "/" & Right(strDate, 2) & "/" & Mid(CStr(yyyy), 3, 2)
        End If
    End Function

    ''' <summary>
    ''' Looks up the rate in RankRating on the dates database and returns the Grade of the first
    ''' matching row. An unknown rate returns Nothing, and a failed connection shows a message,
    ''' clears dbType and returns Nothing.
    ''' </summary>
    Public Function RateToPayGrade(ByVal inputRankRate As String) As String
        Dim MyConnection As OleDbConnection
        Dim rankRateReader As OleDbDataReader
        Dim myCommand As OleDbCommand
        Dim connBuilder As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(connBuilder)
        MyConnection =
            New OleDbConnection(connBuilder.ConnectionString)
        Try
            MyConnection.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error on Get Grade")
            MyConnection.Close()
            MyConnection.Dispose()
            dbType = Nothing
            Return Nothing
        End Try
        myCommand = New OleDbCommand("Select * from RankRating where RankRate= ? ", MyConnection)
        myCommand.Parameters.Clear()
        myCommand.Parameters.AddWithValue("RankRate", inputRankRate)
        rankRateReader = myCommand.ExecuteReader
        Dim sGrade As String = Nothing
        If rankRateReader.HasRows Then
            rankRateReader.Read()
            sGrade = rankRateReader!Grade
        End If

        rankRateReader.Close()
        rankRateReader.Dispose()
        MyConnection.Close()
        Return sGrade
    End Function

    ''' <summary>
    ''' Classifies by the last character of the rate. R, A or N marks an enlisted rate outright, and
    ''' 3, 2 or 1 does so only when the rate is longer than two characters, so "BM3" is enlisted.
    ''' </summary>
    Public Function IsEnlisted(rate As String) As Boolean
        Select Case Trim(Right(rate, 1))
            Case "R", "A", "N"
                Return True
            Case "3", "2", "1"
                If Len(rate) > 2 Then Return True
            Case Else
        End Select
        Return False
    End Function

    ''' <summary>
    ''' True when the last trimmed character is C, S or M, as in "BMC".
    ''' </summary>
    Public Function IsChief(rate As String) As Boolean
        Select Case Trim(Right(rate, 1))
            Case "C", "S", "M"
                Return True
            Case Else

        End Select
        Return False
    End Function

    ''' <summary>
    ''' Requires an exact, case-sensitive match with the listed grades, so "lt" returns False.
    ''' </summary>
    Public Function IsOfficer(rate As String) As Boolean
        Select Case rate
            Case "ENS", "LTJG", "LT", "LCDR", "CDR", "CAPT", "RDML", "RADM", "VADM", "ADM", "WO1", "CWO2", "CWO3", "CWO4", "CWO5"
                Return True
            Case Else

        End Select
        Return False
    End Function

End Module
