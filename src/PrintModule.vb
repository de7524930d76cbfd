' Prints the validation results, blank forms, every report in a folder and the summary letter with
' System.Drawing.Printing. Each public Print entry point resets module-level counters and builds a
' PrintDocument. It wires PrintScale.Hundredths and then one page handler to the PrintPage event,
' and prints only if the user confirms the PrintDialog. The page handlers run once per page and
' keep their place between pages in module fields such as PrintPage, iPrintRow, iFolderCur and
' iAdvCnt, setting HasMorePages to ask for another call. Because every job shares these fields,
' the entry point must set them before Print is called.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.OleDb

Partial Public Module PrintModule

    ''' <summary>
    ''' Created once when the module loads and shared by every page that is drawn, rather than built
    ''' again for each page.
    ''' </summary>
    Private ReadOnly UseTNRFont14B As New Font("Times New Roman", 14, FontStyle.Bold)
    Private ReadOnly UseTNRFont12B As New Font("Times New Roman", 12, FontStyle.Bold)
    Private ReadOnly UseTNRFont12 As New Font("Times New Roman", 12)
    Private ReadOnly UseTNRFont10fB As New Font("Times New Roman", 10, FontStyle.Bold)
    Private ReadOnly UseTNRFont10 As New Font("Times New Roman", 10)
    Private ReadOnly UseTNRFont8fB As New Font("Times New Roman", 8, FontStyle.Bold)
    Private ReadOnly UseTNRFont8 As New Font("Times New Roman", 8)
    Private ReadOnly UseTNRFont7d5 As New Font("Times New Roman", 7.5)
    Private ReadOnly UseTNRFont7 As New Font("Times New Roman", 7)
    Private ReadOnly UseTNRFont6d5 As New Font("Times New Roman", 6.5)
    Private ReadOnly UseTNRFont6 As New Font("Times New Roman", 6)

    Private ReadOnly UseCNFont12 As New Font("Courier New", 12)
    Private ReadOnly UseCNFont10 As New Font("Courier New", 10)
    Private ReadOnly UseCNFont9d65 As New Font("Courier New", 9.65)
    Private ReadOnly UseCNFont9 As New Font("Courier New", 9)
    Private ReadOnly UseCNFont8 As New Font("Courier New", 8)

    ''' <summary>
    ''' Selects which page of a multi-page form the next PrintPage event draws, with 1 as the first
    ''' page. It is shared by all jobs, so the blank-form, folder and summary entry points set it to
    ''' 1 before printing; validation printing does not use it.
    ''' </summary>
    Private PrintPage As Integer = 0
    ''' <summary>
    ''' The printer and options chosen in the Evaluation screen's Print Setup; its print jobs start
    ''' from them.
    ''' </summary>
    Public EvalPrinterSettings As New PrinterSettings()
    ''' <summary>
    ''' Passed to DrawString so text is laid out running down the page instead of across it.
    ''' </summary>
    Private ReadOnly VerticalDirection As New StringFormat With {
        .FormatFlags = StringFormatFlags.DirectionVertical
    }

    ''' <summary>
    ''' Position counter reused by several handlers. In NF_PrtFolder it is the 1-based index of the
    ''' row being read, while NF_PrtSummary zeroes it at the start of each page and compares it with
    ''' iCount to decide whether more pages follow.
    ''' </summary>
    Private iAdvCnt As Integer

    ''' <summary>
    ''' Page count for the summary letter, which PrintSummary works out from the number of reports.
    ''' </summary>
    Private iPrintCnt As Integer = 0
    Private iCount As Integer = 0
    Private iSummaryRow As Integer = 0

    Private strGrade As String = Nothing
    Private strSocSecNm As String = Nothing
    Private strUIC As String = Nothing
    Private strPayGrade As String = Nothing
    Private strPromStat As String = Nothing
    Private strDesig As String = Nothing
    Private strDutyStat As String = Nothing
    Private strBilletSubcat As String = Nothing
    Private strReportType As String = Nothing
    Private strMbrUIC As String = Nothing
    Private strRptEndDte As String = Nothing
    Private strBreakOut As String = Nothing
    Private strSP As String = Nothing
    Private strProg As String = Nothing
    Private strProm As String = Nothing
    Private strMP As String = Nothing
    Private strEP As String = Nothing
    Private strRSAddress1 As String = Nothing
    Private strRSAddress2 As String = Nothing
    Private strRSAddress3 As String = Nothing

    Private iColumn As Integer = 0
    ''' <summary>
    ''' In validation printing, this is the number of problem lines already printed, which the next
    ''' page skips. NF_PrtSummary sets it to 252 before drawing the first page.
    ''' </summary>
    Private iPrintRow As Integer = 0

    ''' <summary>
    ''' Number of reports in the selected folder and the 1-based index of the one being printed;
    ''' folder printing stops once iFolderCur passes iFolderCnt.
    ''' </summary>
    Private iFolderCnt As Integer = 0
    Private iFolderCur As Integer = 0

    ''' <summary>
    ''' Prints the problem text of the validation screen in landscape with margins of 25 hundredths
    ''' of an inch. iPrintRow is zeroed so the first page starts at the first line.
    ''' </summary>
    Public Sub PrintValidation()
        Dim PrintDoc As New PrintDocument()
        Dim PrintDlg As New PrintDialog()
        iAdvCnt = 0
        iPrintRow = 0
        PrintDlg.Document = PrintDoc
        PrintDoc.DefaultPageSettings.Landscape = True
        PrintDoc.DefaultPageSettings.Margins.Top = 25
        PrintDoc.DefaultPageSettings.Margins.Left = 25
        PrintDoc.DefaultPageSettings.Margins.Bottom = 25
        PrintDoc.DefaultPageSettings.Margins.Right = 25
        PrintDoc.DocumentName = "BELREBEX Validation Results"
        ' Handlers run in the order they were added, so PrintScale.Hundredths runs before the page
        ' handler on every page.
        AddHandler PrintDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler PrintDoc.PrintPage, AddressOf NF_PrtValidation
        If PrintDlg.ShowDialog() = DialogResult.OK Then PrintDoc.Print()
    End Sub

    ''' <summary>
    ''' Draws one page of problem text per call. The whole text is read again from the start each
    ''' time and the first iPrintRow lines are skipped, so each page picks up where the previous one
    ''' ended.
    ''' </summary>
    Public Sub NF_PrtValidation(sender As Object, ev As PrintPageEventArgs)
        Dim linesPerPage As Single
        Dim yPos As Single
        Dim lineCount As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim reader As New StringReader(My.Forms.NF_Validate.tbProblems.Text)
        ' linesPerPage can be fractional and the loop prints while lineCount is below it. A margin
        ' 700 high with 12-high lines gives 58.33, so 59 lines are printed (counts 0 through 58).
        linesPerPage = ev.MarginBounds.Height / UseCNFont8.GetHeight(ev.Graphics)
        iAdvCnt = 1
        For skipped As Integer = 1 To iPrintRow
            reader.ReadLine()
        Next
        Dim line As String = reader.ReadLine()
        While lineCount < linesPerPage AndAlso line IsNot Nothing
            yPos = topMargin + lineCount * UseCNFont8.GetHeight(ev.Graphics)
            ev.Graphics.DrawString(line, UseCNFont8, Brushes.Black, leftMargin, yPos, New StringFormat())
            lineCount += 1
            iPrintRow += 1
            line = reader.ReadLine()
        End While
        ' A line that was read but not drawn means text remains. Because iPrintRow was not
        ' advanced for it, the next page reads that line again.
        If line IsNot Nothing Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Prints an empty evaluation form, starting from its first page.
    ''' </summary>
    Public Sub PrintBlankEval()
        PrintPage = 1
        Dim PrintDoc As New PrintDocument()
        Dim PrintDlg As New PrintDialog() With {.Document = PrintDoc}
        PrintDoc.DocumentName = "BELREBEX Blank Evaluation"
        AddHandler PrintDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler PrintDoc.PrintPage, AddressOf NF_PrtBlankEval
        If PrintDlg.ShowDialog() = DialogResult.OK Then PrintDoc.Print()
    End Sub

    ''' <summary>
    ''' Counts the selected folder's reports first, so an empty folder gets a message instead of a
    ''' print job and NF_PrtFolder knows when to stop.
    ''' </summary>
    Public Sub Print_Folder()
        Dim connBuilder As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
        IdentifySettings.AddDBProvider(connBuilder)
        Dim conn As New OleDbConnection(connBuilder.ConnectionString)
        conn.Open()
        Dim cmd As New OleDbCommand("Select count(*) from Reports where parent = ?  ", conn)
        cmd.Parameters.Clear()
        ' OleDb matches ? placeholders by position, not by name. The parent column is compared
        ' with "a " followed by the folder chosen on the main form.
        cmd.Parameters.AddWithValue("parent", "a " & My.Forms.NF_Main.tbFolderSelection.Text)
        iFolderCnt = CInt(cmd.ExecuteScalar())
        conn.Close()
        conn.Dispose()
        conn = Nothing
        Dim PrintDlg As New PrintDialog()
        Dim PrintDoc As New PrintDocument()
        If iFolderCnt = 0 Then
            MsgBox("Folder has No Reports that have been Validated", MsgBoxStyle.Exclamation, "Print Folder")
        Else
            PrintPage = 1
            iFolderCur = 1
            PrintDlg.Document = PrintDoc
            PrintDoc.DocumentName = "Printing BELREBEX Folder"
            AddHandler PrintDoc.PrintPage, AddressOf PrintScale.Hundredths
            AddHandler PrintDoc.PrintPage, AddressOf NF_PrtFolder
            If PrintDlg.ShowDialog() = DialogResult.OK Then PrintDoc.Print()
        End If
        ' Both objects are disposed whether or not printing ran.
        PrintDoc.Dispose()
        PrintDlg.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one page of the folder per call. It reopens the database, walks all the folder's
    ''' reports in fullname order and draws only the report whose 1-based position equals
    ''' iFolderCur. Each Eval, Chief or FitRep report takes two pages chosen by PrintPage, drawn as
    ''' text, then frame, then data.
    ''' </summary>
    Public Sub NF_PrtFolder(sender As Object, ev As PrintPageEventArgs)
        Dim connBuilder As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
        IdentifySettings.AddDBProvider(connBuilder)
        Dim conn As New OleDbConnection(connBuilder.ConnectionString)
        conn.Open()
        Dim cmd As New OleDbCommand("Select * from Reports where parent = ?  order by fullname", conn)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("parent", "a " & My.Forms.NF_Main.tbFolderSelection.Text)
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        iAdvCnt = 1
        While reader.Read()
            ' Type and ID are copied into the main form's text boxes for every row, so while a
            ' report's page routines run the boxes hold that report's values.
            My.Forms.NF_Main.tbRptType.Text = CStr(reader("reporttype"))
            My.Forms.NF_Main.tbRptId.Text = CStr(reader("ReportID"))
            If iFolderCur = iAdvCnt Then
                If My.Forms.NF_Main.tbRptType.Text = "Eval" Then
                    If PrintPage = 1 Then
                        NF_EvalPage1Text(sender, ev)
                        NF_EvalPage1Frame(sender, ev)
                        NF_EvalPage1Data(sender, ev)
                        PrintPage = 2
                    Else
                        NF_EvalPage2Text(sender, ev)
                        NF_EvalPage2Frame(sender, ev)
                        NF_EvalPage2Data(sender, ev)
                        PrintPage = 1
                    End If
                ElseIf My.Forms.NF_Main.tbRptType.Text = "Chief" Then
                    If PrintPage = 1 Then
                        NF_ChiefPage1Text(sender, ev)
                        NF_ChiefPage1Frame(sender, ev)
                        NF_ChiefPage1Data(sender, ev)
                        PrintPage = 2
                    Else
                        NF_ChiefPage2Text(sender, ev)
                        NF_ChiefPage2Frame(sender, ev)
                        NF_ChiefPage2Data(sender, ev)
                        PrintPage = 1
                    End If
                ElseIf My.Forms.NF_Main.tbRptType.Text = "FitRep" Then
                    If PrintPage = 1 Then
                        NF_FitRepPage1Text(sender, ev)
                        NF_FitRepPage1Frame(sender, ev)
                        NF_FitRepPage1Data(sender, ev)
                        PrintPage = 2
                    Else
                        NF_FitRepPage2Text(sender, ev)
                        NF_FitRepPage2Frame(sender, ev)
                        NF_FitRepPage2Data(sender, ev)
                        PrintPage = 1
                    End If
                End If
            End If
            iAdvCnt += 1
        End While
        ' PrintPage returns to 1 only after a second page, so the next report is selected only
        ' then. A row whose type is none of the three leaves PrintPage at 1, which produces a
        ' blank page before moving on.
        If PrintPage = 1 Then iFolderCur += 1
        ' More pages follow while a report is half printed or reports remain. With two reports the
        ' pages run 1-1, 1-2, 2-1, 2-2, and after the fourth page iFolderCur is 3, which is
        ' greater than 2, so printing stops.
        ev.HasMorePages = PrintPage <> 1 OrElse Not (iFolderCur > iFolderCnt)
        conn.Close()
        conn.Dispose()
        reader.Close()
        reader.Dispose()
    End Sub

    ''' <summary>
    ''' Prints an empty chief evaluation form, starting from its first page.
    ''' </summary>
    Public Sub PrintBlankChief()
        PrintPage = 1
        Dim PrintDoc As New PrintDocument()
        Dim PrintDlg As New PrintDialog() With {.Document = PrintDoc}
        PrintDoc.DocumentName = "BELREBEX Blank Chief Evaluation"
        AddHandler PrintDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler PrintDoc.PrintPage, AddressOf NF_PrtBlankChief
        If PrintDlg.ShowDialog() = DialogResult.OK Then PrintDoc.Print()
    End Sub

    ''' <summary>
    ''' Counts the folder's reports by reading every row, shows the count on the summary form and
    ''' works out the page count before printing the letter. When no database path is set, the count
    ''' stays 0.
    ''' </summary>
    Public Sub PrintSummary()
        Dim reportCount As Integer = 0
        Dim PrintDoc As PrintDocument
        Dim PrintDlg As PrintDialog
        If Len(My.Settings.DBPath) > 0 Then
            Dim connBuilder As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(connBuilder)
            Dim conn As New OleDbConnection(connBuilder.ConnectionString)
            conn.Open()
            Dim cmd As New OleDbCommand("Select * from Reports where parent = ? order by fullname", conn)
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("parent", "a " & My.Forms.NF_Main.tbFolderSelection.Text)
            Dim reader As OleDbDataReader = cmd.ExecuteReader()
            While reader.Read()
                reportCount += 1
            End While
            conn.Close()
            conn.Dispose()
            reader.Close()
            reader.Dispose()
            reader = Nothing
            conn = Nothing
        End If
        ' Str places a leading space before a non-negative number.
        My.Forms.NF_Summary.tbSCnt.Text = Str(reportCount)
        ' Up to 46 reports take one page; beyond that the count is Int((n - 46) / 98) + 2. So 47
        ' reports give 2, and 200 give Int(154 / 98) + 2 = 3.
        If Not (reportCount > 46) Then
            iPrintCnt = 1
        Else
            iPrintCnt = CInt(Int((reportCount - 46) / 98) + 2)
        End If
        PrintPage = 1
        iColumn = 1
        PrintDoc = New PrintDocument()
        PrintDlg = New PrintDialog() With {.Document = PrintDoc}
        PrintDoc.DocumentName = "BELREBEX Summary Letter"
        AddHandler PrintDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler PrintDoc.PrintPage, AddressOf NF_PrtSummary
        If PrintDlg.ShowDialog() = DialogResult.OK Then PrintDoc.Print()
    End Sub

    ''' <summary>
    ''' Draws the summary letter page named by PrintPage. Page 1 resets the running counters, pages
    ''' 2 to 6 share the page-2 heading and frame but each has its own data routine, and any other
    ''' value ends the job. This handler never changes PrintPage itself, so the case that runs next
    ''' is whatever PrintPage holds when the next page event arrives.
    ''' </summary>
    Public Sub NF_PrtSummary(sender As Object, ev As PrintPageEventArgs)
        Select Case PrintPage
            Case 1
                iAdvCnt = 0
                iCount = 0
                iSummaryRow = 0
                iPrintRow = 252
                NF_SumLtrPage1Text(sender, ev)
                NF_SumLtrPage1Frame(sender, ev)
                NF_SumLtrPage1Data(sender, ev)
                ' Another page is requested whenever iCount and iAdvCnt differ after the data
                ' routine has run.
                If iCount = iAdvCnt Then
                    ev.HasMorePages = False
                Else
                    ev.HasMorePages = True
                End If
            Case 2
                ' Later pages reset only iAdvCnt; iCount, iSummaryRow and iPrintRow carry over
                ' from earlier pages.
                iAdvCnt = 0
                NF_SumLtrPage2Text(sender, ev)
                NF_SumLtrPage2Frame(sender, ev)
                NF_SumLtrPage2Data(sender, ev)
                If iCount = iAdvCnt Then
                    ev.HasMorePages = False
                Else
                    ev.HasMorePages = True
                End If
            Case 3
                iAdvCnt = 0
                NF_SumLtrPage2Text(sender, ev)
                NF_SumLtrPage2Frame(sender, ev)
                NF_SumLtrPage3Data(sender, ev)
                If iCount = iAdvCnt Then
                    ev.HasMorePages = False
                Else
                    ev.HasMorePages = True
                End If
            Case 4
                iAdvCnt = 0
                NF_SumLtrPage2Text(sender, ev)
                NF_SumLtrPage2Frame(sender, ev)
                NF_SumLtrPage4Data(sender, ev)
                If iCount = iAdvCnt Then
                    ev.HasMorePages = False
                Else
                    ev.HasMorePages = True
                End If
            Case 5
                iAdvCnt = 0
                NF_SumLtrPage2Text(sender, ev)
                NF_SumLtrPage2Frame(sender, ev)
                NF_SumLtrPage5Data(sender, ev)
                If iCount = iAdvCnt Then
                    ev.HasMorePages = False
                Else
                    ev.HasMorePages = True
                End If
            Case 6
                iAdvCnt = 0
                NF_SumLtrPage2Text(sender, ev)
                NF_SumLtrPage2Frame(sender, ev)
                NF_SumLtrPage6Data(sender, ev)
                If iCount = iAdvCnt Then
                    ev.HasMorePages = False
                Else
                    ev.HasMorePages = True
                End If
            Case Else
                ev.HasMorePages = False
        End Select
    End Sub

    ''' <summary>
    ''' Prints an empty two-page summary letter with headings and frames but no data.
    ''' </summary>
    Public Sub PrintBlankSummaryLtr()
        PrintPage = 1
        Dim PrintDoc As New PrintDocument()
        Dim PrintDlg As New PrintDialog() With {.Document = PrintDoc}
        PrintDoc.DocumentName = "BELREBEX Blank Summary Letter"
        AddHandler PrintDoc.PrintPage, AddressOf PrintScale.Hundredths
        AddHandler PrintDoc.PrintPage, AddressOf NF_PrtBlankSumLtr
        If PrintDlg.ShowDialog() = DialogResult.OK Then PrintDoc.Print()
    End Sub

    ''' <summary>
    ''' PrintPage 1 draws the first page and moves to 2, and 2 draws the second page and ends the
    ''' job. Any other value draws nothing, and HasMorePages keeps its default of false.
    ''' </summary>
    Public Sub NF_PrtBlankSumLtr(sender As Object, ev As PrintPageEventArgs)
        If PrintPage = 1 Then
            NF_SumLtrPage1Text(sender, ev)
            NF_SumLtrPage1Frame(sender, ev)
            ev.HasMorePages = True
            PrintPage = 2
        ElseIf PrintPage = 2 Then
            NF_SumLtrPage2Text(sender, ev)
            NF_SumLtrPage2Frame(sender, ev)
            ev.HasMorePages = False
        End If
    End Sub

End Module
