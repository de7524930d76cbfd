' Draws the body of pages 3, 4 and 5 of the summary letter from the Reports rows of the folder
' chosen on NF_Main, with one PrintPageEventArgs handler per page. Each handler reruns the same
' query ordered by fullname and reads every row. It draws a row only while the shared PrintPage
' counter names its own page and the shared counters show the row is not yet drawn. iCount,
' iAdvCnt, iSummaryRow, iColumn and iPrintRow carry the position across handlers, so a page of two
' full 49-row columns passes the next row to the following handler by raising PrintPage. The
' handlers therefore continue one another in page order.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Module PrintModule

    ''' <summary>
    ''' Private to this module and drawn as the first header item at (29, 78) each time one of these
    ''' handlers draws a row.
    ''' </summary>
    Private strName As String

    '**************************************
    'cn 12 Report Summary Letter 3rd page report code
    '**************************************
    Public Sub NF_SumLtrPage3Data(sender As Object, ev As PrintPageEventArgs)
        ' With no database path set, the handler returns before drawing anything and leaves every
        ' shared counter as it was.
        If Len(My.Settings.DBPath) <= 0 Then
            Exit Sub
        End If
        'Setup the db connection
        Dim bld As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
        ' The connection string comes from IdentifySettings, built from the stored path and then
        ' given a provider entry, and both steps must finish before the connection is opened.
        IdentifySettings.AddDBProvider(bld)
        Dim connection As New OleDbConnection(bld.ConnectionString)
        connection.Open()
        ' Ordering by fullname gives the same row sequence on every call, which the position
        ' counting below needs in order to resume at the right row.
        Dim cmd As New OleDbCommand("Select * from Reports where parent = ? order by fullname", connection)
        cmd.Parameters.Clear()
        ' OleDb binds ? markers by position, so the name "parent" is not matched against anything;
        ' the bound value is the folder text with "a " put in front.
        cmd.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)

        ' The whole folder is read on every call, including rows drawn on earlier pages; skipping
        ' is left to the counters, not to the query.
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        While reader.Read
            ' iAdvCnt counts rows read and iCount counts rows drawn, so a row is drawn only once
            ' the read count has caught up. Once PrintPage moves on, the rest of the rows are
            ' still read but not drawn.
            If PrintPage = 3 AndAlso iAdvCnt >= iCount Then
                ' iSummaryRow is the 1-based row within the current column and drives both the
                ' extra gaps and the column switch below; iCount grows with each drawn row for the
                ' next handler's test.
                iSummaryRow += 1
                iCount += 1
                ' The header block sits inside the row branch, so it is redrawn at the same fixed
                ' positions for each drawn row, and a call that draws no row leaves the page
                ' without a header.
                ev.Graphics.DrawString(strName, UseCNFont12, Brushes.Black, 29, 78, New StringFormat)
                ev.Graphics.DrawString(strGrade, UseCNFont12, Brushes.Black, 259, 78, New StringFormat)
                ev.Graphics.DrawString(strSocSecNm, UseCNFont12, Brushes.Black, 508, 78, New StringFormat)
                ev.Graphics.DrawString(strUIC, UseCNFont12, Brushes.Black, 641, 78, New StringFormat)
                ev.Graphics.DrawString(strPayGrade, UseCNFont12, Brushes.Black, 29, 111, New StringFormat)
                ev.Graphics.DrawString(strPromStat, UseCNFont12, Brushes.Black, 259, 111, New StringFormat)
                ev.Graphics.DrawString(strDesig, UseCNFont12, Brushes.Black, 508, 111, New StringFormat)
                ev.Graphics.DrawString(strDutyStat, UseCNFont12, Brushes.Black, 641, 111, New StringFormat)
                ev.Graphics.DrawString(strBilletSubcat, UseCNFont12, Brushes.Black, 29, 146, New StringFormat)
                ev.Graphics.DrawString(strReportType, UseCNFont12, Brushes.Black, 259, 146, New StringFormat)
                ev.Graphics.DrawString(strMbrUIC, UseCNFont12, Brushes.Black, 508, 146, New StringFormat)
                ev.Graphics.DrawString(strRptEndDte, UseCNFont12, Brushes.Black, 641, 146, New StringFormat)
                ' The last header line uses its own x positions (145 to 722) at y 210, separate
                ' from the four-column grid of the three lines above it.
                ev.Graphics.DrawString(strBreakOut, UseCNFont12, Brushes.Black, 145, 210, New StringFormat)
                ev.Graphics.DrawString(strSP, UseCNFont12, Brushes.Black, 275, 210, New StringFormat)
                ev.Graphics.DrawString(strProg, UseCNFont12, Brushes.Black, 390, 210, New StringFormat)
                ev.Graphics.DrawString(strProm, UseCNFont12, Brushes.Black, 495, 210, New StringFormat)
                ev.Graphics.DrawString(strMP, UseCNFont12, Brushes.Black, 610, 210, New StringFormat)
                ev.Graphics.DrawString(strEP, UseCNFont12, Brushes.Black, 722, 210, New StringFormat)
                'Print the name list

                iPrintRow += 15

                ' Each row sits 15 units below the last, with extra space at some rows. After a
                ' reset to 252, row 1 lands at 267, row 12 at 252 + 180 + 2 = 434, and row 49 at
                ' 252 + 735 + 11 = 998.
                Select Case iSummaryRow
                    Case 12, 14, 32, 42, 48
                        iPrintRow += 2
                    Case 27
                        iPrintRow += 1
                End Select

                ' Column 1 puts last name, SSN and trait value at x 29, 215 and 322, and column 2
                ' puts the same three at 416, 606 and 713.
                If iColumn = 1 Then
                    ev.Graphics.DrawString(FindLastName(reader.Item("FullName")), UseCNFont12, Brushes.Black, 29, iPrintRow, New StringFormat)
                    ' FillSocSecNmb gets the raw SSN with 4 and False for every row here, and its
                    ' result is drawn as returned.
                    ev.Graphics.DrawString(FillSocSecNmb(reader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 215, iPrintRow, New StringFormat)
                    ' Only the report types Eval, FitRep and Chief get a trait value, each from
                    ' its own CalculationFunctions routine that reads the current reader row. Any
                    ' other type leaves the trait column blank for that row.
                    If CStr(reader.Item("reporttype")) = "Eval" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualEvalTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "FitRep" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualFitRepTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "Chief" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualChiefTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    End If
                    ' After the 49th row of column 1, drawing moves to column 2 at y 252, and the
                    ' in-column count restarts so the gap rows fall at the same heights.
                    If iSummaryRow = 49 Then
                        iColumn = 2
                        iPrintRow = 252
                        iSummaryRow = 0
                    End If
                Else
                    ev.Graphics.DrawString(FindLastName(reader.Item("FullName")), UseCNFont12, Brushes.Black, 416, iPrintRow, New StringFormat)
                    ev.Graphics.DrawString(FillSocSecNmb(reader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 606, iPrintRow, New StringFormat)
                    If CStr(reader.Item("reporttype")) = "Eval" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualEvalTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "FitRep" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualFitRepTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "Chief" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualChiefTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    End If
                    ' A full column 2 completes the page at 98 rows. PrintPage becomes 4, so later
                    ' rows on this read are skipped and only NF_SumLtrPage4Data draws them,
                    ' starting again in column 1 at y 252.
                    If iSummaryRow = 49 Then
                        PrintPage = 4
                        iColumn = 1
                        iPrintRow = 252
                        iSummaryRow = 0
                    End If
                End If

            End If

            ' Counted for every row read, drawn or not, so it follows the row's position in the
            ' ordered result that the iCount test compares against.
            iAdvCnt += 1
        End While
        reader.Close()
        connection.Close()
        connection.Dispose()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same layout as page 3, but it draws only while PrintPage is 4, continuing the row sequence
    ''' that NF_SumLtrPage3Data left in the shared counters.
    ''' </summary>
    Public Sub NF_SumLtrPage4Data(sender As Object, ev As PrintPageEventArgs)
        If Len(My.Settings.DBPath) <= 0 Then
            Exit Sub
        End If
        'Setup the db connection
        Dim bld As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
        IdentifySettings.AddDBProvider(bld)
        Dim connection As New OleDbConnection(bld.ConnectionString)
        connection.Open()
        Dim cmd As New OleDbCommand("Select * from Reports where parent = ? order by fullname", connection)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)

        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        While reader.Read
            ' Drawing resumes at the first row whose read position has reached iCount, which page
            ' 3 raised by one for each row it drew.
            If PrintPage = 4 AndAlso iAdvCnt >= iCount Then
                iSummaryRow += 1
                iCount += 1
                ev.Graphics.DrawString(strName, UseCNFont12, Brushes.Black, 29, 78, New StringFormat)
                ev.Graphics.DrawString(strGrade, UseCNFont12, Brushes.Black, 259, 78, New StringFormat)
                ev.Graphics.DrawString(strSocSecNm, UseCNFont12, Brushes.Black, 508, 78, New StringFormat)
                ev.Graphics.DrawString(strUIC, UseCNFont12, Brushes.Black, 641, 78, New StringFormat)
                ev.Graphics.DrawString(strPayGrade, UseCNFont12, Brushes.Black, 29, 111, New StringFormat)
                ev.Graphics.DrawString(strPromStat, UseCNFont12, Brushes.Black, 259, 111, New StringFormat)
                ev.Graphics.DrawString(strDesig, UseCNFont12, Brushes.Black, 508, 111, New StringFormat)
                ev.Graphics.DrawString(strDutyStat, UseCNFont12, Brushes.Black, 641, 111, New StringFormat)
                ev.Graphics.DrawString(strBilletSubcat, UseCNFont12, Brushes.Black, 29, 146, New StringFormat)
                ev.Graphics.DrawString(strReportType, UseCNFont12, Brushes.Black, 259, 146, New StringFormat)
                ev.Graphics.DrawString(strMbrUIC, UseCNFont12, Brushes.Black, 508, 146, New StringFormat)
                ev.Graphics.DrawString(strRptEndDte, UseCNFont12, Brushes.Black, 641, 146, New StringFormat)
                ev.Graphics.DrawString(strBreakOut, UseCNFont12, Brushes.Black, 145, 210, New StringFormat)
                ev.Graphics.DrawString(strSP, UseCNFont12, Brushes.Black, 275, 210, New StringFormat)
                ev.Graphics.DrawString(strProg, UseCNFont12, Brushes.Black, 390, 210, New StringFormat)
                ev.Graphics.DrawString(strProm, UseCNFont12, Brushes.Black, 495, 210, New StringFormat)
                ev.Graphics.DrawString(strMP, UseCNFont12, Brushes.Black, 610, 210, New StringFormat)
                ev.Graphics.DrawString(strEP, UseCNFont12, Brushes.Black, 722, 210, New StringFormat)
                'Print the name list

                iPrintRow += 15

                Select Case iSummaryRow
                    Case 12, 14, 32, 42, 48
                        iPrintRow += 2
                    Case 27
                        iPrintRow += 1
                End Select

                If iColumn = 1 Then
                    ev.Graphics.DrawString(FindLastName(reader.Item("FullName")), UseCNFont12, Brushes.Black, 29, iPrintRow, New StringFormat)
                    ev.Graphics.DrawString(FillSocSecNmb(reader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 215, iPrintRow, New StringFormat)
                    If CStr(reader.Item("reporttype")) = "Eval" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualEvalTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "FitRep" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualFitRepTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "Chief" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualChiefTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    End If
                    ' The column switch does not change PrintPage; the page changes only after
                    ' column 2 is full.
                    If iSummaryRow = 49 Then
                        iColumn = 2
                        iPrintRow = 252
                        iSummaryRow = 0
                    End If
                Else
                    ev.Graphics.DrawString(FindLastName(reader.Item("FullName")), UseCNFont12, Brushes.Black, 416, iPrintRow, New StringFormat)
                    ev.Graphics.DrawString(FillSocSecNmb(reader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 606, iPrintRow, New StringFormat)
                    If CStr(reader.Item("reporttype")) = "Eval" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualEvalTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "FitRep" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualFitRepTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "Chief" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualChiefTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    End If
                    If iSummaryRow = 49 Then
                        ' A full second column here passes the sequence to page 5 after 98 more
                        ' rows, so pages 3 and 4 together hold 196 rows once both are full.
                        PrintPage = 5
                        iColumn = 1
                        iPrintRow = 252
                        iSummaryRow = 0
                    End If
                End If

            End If

            ' The count rises even for rows skipped while PrintPage is not 4, keeping read
            ' position and drawn count comparable.
            iAdvCnt += 1
        End While
        reader.Close()
        connection.Close()
        connection.Dispose()
        Exit Sub
    End Sub

    ''' <summary>
    ''' The last of these handlers draws while PrintPage is 5, taking the third set of 98 rows from
    ''' where page 3 began, with the same header, spacing and columns as the two pages before it.
    ''' </summary>
    Public Sub NF_SumLtrPage5Data(sender As Object, ev As PrintPageEventArgs)
        If Len(My.Settings.DBPath) <= 0 Then
            Exit Sub
        End If
        'Setup the db connection
        Dim bld As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
        IdentifySettings.AddDBProvider(bld)
        Dim connection As New OleDbConnection(bld.ConnectionString)
        connection.Open()
        Dim cmd As New OleDbCommand("Select * from Reports where parent = ? order by fullname", connection)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)

        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        While reader.Read
            ' As on the earlier pages, rows already counted into iCount are read again and passed
            ' over until the read position reaches the drawn total.
            If PrintPage = 5 AndAlso iAdvCnt >= iCount Then
                iSummaryRow += 1
                iCount += 1
                ev.Graphics.DrawString(strName, UseCNFont12, Brushes.Black, 29, 78, New StringFormat)
                ev.Graphics.DrawString(strGrade, UseCNFont12, Brushes.Black, 259, 78, New StringFormat)
                ev.Graphics.DrawString(strSocSecNm, UseCNFont12, Brushes.Black, 508, 78, New StringFormat)
                ev.Graphics.DrawString(strUIC, UseCNFont12, Brushes.Black, 641, 78, New StringFormat)
                ev.Graphics.DrawString(strPayGrade, UseCNFont12, Brushes.Black, 29, 111, New StringFormat)
                ev.Graphics.DrawString(strPromStat, UseCNFont12, Brushes.Black, 259, 111, New StringFormat)
                ev.Graphics.DrawString(strDesig, UseCNFont12, Brushes.Black, 508, 111, New StringFormat)
                ev.Graphics.DrawString(strDutyStat, UseCNFont12, Brushes.Black, 641, 111, New StringFormat)
                ev.Graphics.DrawString(strBilletSubcat, UseCNFont12, Brushes.Black, 29, 146, New StringFormat)
                ev.Graphics.DrawString(strReportType, UseCNFont12, Brushes.Black, 259, 146, New StringFormat)
                ev.Graphics.DrawString(strMbrUIC, UseCNFont12, Brushes.Black, 508, 146, New StringFormat)
                ev.Graphics.DrawString(strRptEndDte, UseCNFont12, Brushes.Black, 641, 146, New StringFormat)
                ev.Graphics.DrawString(strBreakOut, UseCNFont12, Brushes.Black, 145, 210, New StringFormat)
                ev.Graphics.DrawString(strSP, UseCNFont12, Brushes.Black, 275, 210, New StringFormat)
                ev.Graphics.DrawString(strProg, UseCNFont12, Brushes.Black, 390, 210, New StringFormat)
                ev.Graphics.DrawString(strProm, UseCNFont12, Brushes.Black, 495, 210, New StringFormat)
                ev.Graphics.DrawString(strMP, UseCNFont12, Brushes.Black, 610, 210, New StringFormat)
                ev.Graphics.DrawString(strEP, UseCNFont12, Brushes.Black, 722, 210, New StringFormat)
                'Print the name list

                iPrintRow += 15

                Select Case iSummaryRow
                    Case 12, 14, 32, 42, 48
                        iPrintRow += 2
                    Case 27
                        iPrintRow += 1
                End Select

                If iColumn = 1 Then
                    ev.Graphics.DrawString(FindLastName(reader.Item("FullName")), UseCNFont12, Brushes.Black, 29, iPrintRow, New StringFormat)
                    ev.Graphics.DrawString(FillSocSecNmb(reader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 215, iPrintRow, New StringFormat)
                    If CStr(reader.Item("reporttype")) = "Eval" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualEvalTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "FitRep" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualFitRepTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "Chief" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualChiefTrait(reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                    End If
                    ' Column 1 fills exactly as on pages 3 and 4 before column 2 starts at y 252.
                    If iSummaryRow = 49 Then
                        iColumn = 2
                        iPrintRow = 252
                        iSummaryRow = 0
                    End If
                Else
                    ev.Graphics.DrawString(FindLastName(reader.Item("FullName")), UseCNFont12, Brushes.Black, 416, iPrintRow, New StringFormat)
                    ev.Graphics.DrawString(FillSocSecNmb(reader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 606, iPrintRow, New StringFormat)
                    If CStr(reader.Item("reporttype")) = "Eval" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualEvalTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "FitRep" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualFitRepTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    ElseIf CStr(reader.Item("reporttype")) = "Chief" Then
                        ev.Graphics.DrawString(CalculationFunctions.CalcIndividualChiefTrait(reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                    End If
                    If iSummaryRow = 49 Then
                        ' Moves PrintPage to 6, so NF_SumLtrPage6Data draws the rows
                        ' beyond the 294th.
                        PrintPage = 6
                        iColumn = 1
                        iPrintRow = 252
                        iSummaryRow = 0
                    End If
                End If

            End If

            ' Counting continues after PrintPage becomes 6, so every row of the folder is read
            ' before this handler closes the reader.
            iAdvCnt += 1
        End While
        reader.Close()
        connection.Close()
        connection.Dispose()
        Exit Sub
    End Sub

End Module
