' Renders parts of a multi-page summary letter through PrintPage event handlers: one draws the
' fixed labels of page 1, and the other draws header values and a two-column member list on page
' 6. The data handler reads member rows from an OLE DB database. It shares module-level state with
' other print handlers: PrintPage selects the page being drawn, iAdvCnt and iCount count rows read
' and rows already printed, and iSummaryRow, iColumn and iPrintRow hold the position within the
' current column. Header values such as strName come from module state, not from the query.
Partial Public Module PrintModule

    ''' <summary>
    ''' Prints one row per member in up to two columns of 49 rows each, so page 6 holds at most 98
    ''' members. It skips rows that earlier pages already printed and sets PrintPage to 7 when
    ''' column 2 fills.
    ''' </summary>
    Public Sub NF_SumLtrPage6Data(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim cmdDbCommand As OleDb.OleDbCommand
        Dim dbReader As OleDb.OleDbDataReader = Nothing
        Dim cnDB As OleDb.OleDbConnection
        Dim dbSource As OleDb.OleDbConnectionStringBuilder

        ' With no database path configured, nothing is drawn and the shared counters are left
        ' untouched.
        If Len(My.Settings.DBPath) = 0 Then
            Return
        End If
        ' The connection string is built from the configured path and provider before the
        ' connection is created.
        dbSource = AddDataSourceDBPath()
        AddDBProvider(dbSource)
        cnDB = New OleDb.OleDbConnection(dbSource.ConnectionString)
        ' Open sits inside the Try, so the Finally block still closes and disposes the connection
        ' if opening fails.
        Try
        cnDB.Open()
        cmdDbCommand = New OleDb.OleDbCommand("Select * from Reports where parent = ? order by fullname", cnDB)
        cmdDbCommand.Parameters.Clear()
        ' OLE DB binds the ? placeholder by position, so the parameter name has no effect. The
        ' value is the selected folder text prefixed with "a ", and only Reports rows whose parent
        ' matches it exactly are returned, ordered by full name.
        cmdDbCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
        dbReader = cmdDbCommand.ExecuteReader()
        While dbReader.Read()
            ' PrintPage is checked on every row because it can change to 7 partway through the
            ' loop. After that change, the remaining rows are still read and counted but are not
            ' drawn.
            If PrintPage = 6 Then
                ' iAdvCnt counts every row read, while iCount counts rows already printed. For
                ' example, if iAdvCnt is 0 on entry and iCount is 98, the first 98 rows are
                ' skipped and printing resumes with the 99th.
                If iAdvCnt >= iCount Then
                    ' Both counters advance only for rows that are actually drawn. This keeps
                    ' iCount equal to the number of members printed so far across pages.
                    iSummaryRow += 1
                    iCount += 1
                    ' The header values are drawn at fixed positions for each printed row, so they
                    ' land in the same place every time.
                    ev.Graphics.DrawString(strName, UseCNFont12, Brushes.Black, 29, 78, New StringFormat())
                    ev.Graphics.DrawString(strGrade, UseCNFont12, Brushes.Black, 259, 78, New StringFormat())
                    ev.Graphics.DrawString(strSocSecNm, UseCNFont12, Brushes.Black, 508, 78, New StringFormat())
                    ev.Graphics.DrawString(strUIC, UseCNFont12, Brushes.Black, 641, 78, New StringFormat())
                    ev.Graphics.DrawString(strPayGrade, UseCNFont12, Brushes.Black, 29, 111, New StringFormat())
                    ev.Graphics.DrawString(strPromStat, UseCNFont12, Brushes.Black, 259, 111, New StringFormat())
                    ev.Graphics.DrawString(strDesig, UseCNFont12, Brushes.Black, 508, 111, New StringFormat())
                    ev.Graphics.DrawString(strDutyStat, UseCNFont12, Brushes.Black, 641, 111, New StringFormat())
                    ev.Graphics.DrawString(strBilletSubcat, UseCNFont12, Brushes.Black, 29, 146, New StringFormat())
                    ev.Graphics.DrawString(strReportType, UseCNFont12, Brushes.Black, 259, 146, New StringFormat())
                    ev.Graphics.DrawString(strMbrUIC, UseCNFont12, Brushes.Black, 508, 146, New StringFormat())
                    ev.Graphics.DrawString(strRptEndDte, UseCNFont12, Brushes.Black, 641, 146, New StringFormat())
                    ' The breakout counts sit on the y=210 TOTAL line, below the category captions
                    ' that page 1 draws at y=173.
                    ev.Graphics.DrawString(strBreakOut, UseCNFont12, Brushes.Black, 145, 210, New StringFormat())
                    ev.Graphics.DrawString(strSP, UseCNFont12, Brushes.Black, 275, 210, New StringFormat())
                    ev.Graphics.DrawString(strProg, UseCNFont12, Brushes.Black, 390, 210, New StringFormat())
                    ev.Graphics.DrawString(strProm, UseCNFont12, Brushes.Black, 495, 210, New StringFormat())
                    ev.Graphics.DrawString(strMP, UseCNFont12, Brushes.Black, 610, 210, New StringFormat())
                    ev.Graphics.DrawString(strEP, UseCNFont12, Brushes.Black, 722, 210, New StringFormat())


                    'start member name data
                    iPrintRow = iPrintRow + 15
                    'adjust spacing when crossing into section 3 or 4
                    Select Case iSummaryRow
                        ' These row numbers get 2 extra points of spacing, and row 27 gets 1, to
                        ' line up with the form's section boundaries. Starting from 252, row 11
                        ' ends at 417, and row 12 moves to 417 + 15 + 2 = 434.
                        Case 12, 14, 32, 42, 48
                            iPrintRow = iPrintRow + 2
                        Case 27
                            iPrintRow = iPrintRow + 1
                    End Select
                    If iColumn = 1 Then
                        ' Column 1 data starts at x=29, 215 and 322, close to the page 1 headers
                        ' at 46, 213 and 316.
                        ev.Graphics.DrawString(FindLastName(dbReader.Item("FullName")), UseCNFont12, Brushes.Black, 29, iPrintRow, New StringFormat())
                        ev.Graphics.DrawString(FillSocSecNmb(dbReader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 215, iPrintRow, New StringFormat())
                        ' The trait average calculation depends on the report type. Any type other
                        ' than Eval, FitRep or Chief leaves the trait cell blank.
                        If CStr(dbReader.Item("reporttype")) = "Eval" Then
                            ev.Graphics.DrawString(CalcIndividualEvalTrait(dbReader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat())
                        ElseIf CStr(dbReader.Item("reporttype")) = "FitRep" Then
                            ev.Graphics.DrawString(CalcIndividualFitRepTrait(dbReader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat())
                        ElseIf CStr(dbReader.Item("reporttype")) = "Chief" Then
                            ev.Graphics.DrawString(CalcIndividualChiefTrait(dbReader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat())
                        End If
                        'Reset the print row and column when the bottom of column 1 is reached
                        If iSummaryRow = 49 Then
                            iColumn = 2
                            iPrintRow = 252
                            iSummaryRow = 0
                        End If
                    Else
                        ' Column 2 uses the same layout as column 1, shifted to x=416, 606 and
                        ' 713.
                        ev.Graphics.DrawString(FindLastName(dbReader.Item("FullName")), UseCNFont12, Brushes.Black, 416, iPrintRow, New StringFormat())
                        ev.Graphics.DrawString(FillSocSecNmb(dbReader.Item("SSN"), 4, False), UseCNFont12, Brushes.Black, 606, iPrintRow, New StringFormat())
                        If CStr(dbReader.Item("reporttype")) = "Eval" Then
                            ev.Graphics.DrawString(CalcIndividualEvalTrait(dbReader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat())
                        ElseIf CStr(dbReader.Item("reporttype")) = "FitRep" Then
                            ev.Graphics.DrawString(CalcIndividualFitRepTrait(dbReader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat())
                        ElseIf CStr(dbReader.Item("reporttype")) = "Chief" Then
                            ev.Graphics.DrawString(CalcIndividualChiefTrait(dbReader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat())
                        End If
                        'Reset the print row and column when the bottom of column 2 is reached
                        If iSummaryRow = 49 Then
                            PrintPage = 7
                            iColumn = 1
                            iPrintRow = 252
                            iSummaryRow = 0
                        End If
                    End If
                End If
            End If
            ' This counter advances for every row read, whether it is printed, skipped or past the
            ' end of the page, so it reflects the row's position in the query result.
            iAdvCnt += 1
        End While
        Finally
            ' dbReader is still Nothing if opening the connection or executing the command threw,
            ' so it is closed only when it exists.
            If dbReader IsNot Nothing Then dbReader.Close()
            cnDB.Close()

            cnDB.Dispose()
        End Try
    End Sub
    'start page 1
    Public Sub NF_SumLtrPage1Text(sender As Object, ev As Printing.PrintPageEventArgs)
        ' Draws only the fixed labels of the first page. The member rows are drawn separately by
        ' NF_SumLtrPage1Data.
        ev.Graphics.DrawString("FITREP/EVAL SUMMARY LETTER", UseTNRFont12, Brushes.Black, 25, 39, New StringFormat())
        ' Every label uses a fixed pixel position. Moving one means checking it against the data
        ' positions used by the page 1 data handler.
        ev.Graphics.DrawString("Filename:", UseTNRFont8, Brushes.Black, 505, 31, New StringFormat())
        ev.Graphics.DrawString("1. Name of Reporting Senior (Blk22)", UseTNRFont8, Brushes.Black, 27, 68, New StringFormat())
        ev.Graphics.DrawString("2. Grade (Blk23)", UseTNRFont8, Brushes.Black, 256, 68, New StringFormat())
        ev.Graphics.DrawString("3. SSN (Blk27)", UseTNRFont8, Brushes.Black, 505, 68, New StringFormat())
        ev.Graphics.DrawString("4. UIC (Blk26)", UseTNRFont8, Brushes.Black, 638, 68, New StringFormat())
        ev.Graphics.DrawString("5. Paygrade (Blk2)", UseTNRFont8, Brushes.Black, 27, 99, New StringFormat())
        ev.Graphics.DrawString("6. Promotion Status (Blk8)", UseTNRFont8, Brushes.Black, 256, 99, New StringFormat())
        ev.Graphics.DrawString("7. Desig (Off Only)", UseTNRFont8, Brushes.Black, 505, 99, New StringFormat())
        ev.Graphics.DrawString("8. Duty Status (Blk5)", UseTNRFont8, Brushes.Black, 638, 99, New StringFormat())
        ev.Graphics.DrawString("9. Billet Subcategory (Blk21)", UseTNRFont8, Brushes.Black, 27, 131, New StringFormat())
        ev.Graphics.DrawString("10. Report Type (Blk17-19)", UseTNRFont8, Brushes.Black, 256, 131, New StringFormat())
        ev.Graphics.DrawString("11. MBR UIC (Enl Only)", UseTNRFont8, Brushes.Black, 505, 131, New StringFormat())
        ev.Graphics.DrawString("12. Rpt End Date (Blk15)", UseTNRFont8, Brushes.Black, 638, 131, New StringFormat())
        ' The breakout captions are drawn at y=173, and the TOTAL label at y=214 marks the line
        ' where the counts are printed.
        ev.Graphics.DrawString("13. BREAKOUT", UseTNRFont8, Brushes.Black, 27, 167, New StringFormat())
        ev.Graphics.DrawString("Significant Problems", UseTNRFont8, Brushes.Black, 232, 173, New StringFormat())
        ev.Graphics.DrawString("Progressing", UseTNRFont8, Brushes.Black, 366, 173, New StringFormat())
        ev.Graphics.DrawString("Promotable", UseTNRFont8, Brushes.Black, 480, 173, New StringFormat())
        ev.Graphics.DrawString("Must Promote", UseTNRFont8, Brushes.Black, 589, 173, New StringFormat())
        ev.Graphics.DrawString("Early Promote", UseTNRFont8, Brushes.Black, 702, 173, New StringFormat())
        ev.Graphics.DrawString("TOTAL", UseTNRFont8, Brushes.Black, 27, 214, New StringFormat())
        'column1
        ev.Graphics.DrawString("Last Name (ALPHA Order)", UseTNRFont8, Brushes.Black, 46, 249, New StringFormat())
        ev.Graphics.DrawString("SSN (Last 4)", UseTNRFont8, Brushes.Black, 213, 249, New StringFormat())
        ev.Graphics.DrawString("Trait Average", UseTNRFont8, Brushes.Black, 316, 249, New StringFormat())
        'column2
        ev.Graphics.DrawString("Last Name (ALPHA Order)", UseTNRFont8, Brushes.Black, 437, 249, New StringFormat())
        ev.Graphics.DrawString("SSN (Last 4)", UseTNRFont8, Brushes.Black, 603, 249, New StringFormat())
        ev.Graphics.DrawString("Trait Average", UseTNRFont8, Brushes.Black, 709, 249, New StringFormat())
        'start footer stuff
        ev.Graphics.DrawString("REPORT SUBMITTED ON TIME:", UseTNRFont8, Brushes.Black, 27, 633, New StringFormat())
        ev.Graphics.DrawString("YES", UseTNRFont8, Brushes.Black, 223, 633, New StringFormat())
        ev.Graphics.DrawString("NO*", UseTNRFont8, Brushes.Black, 289, 633, New StringFormat())
        ev.Graphics.DrawString("* ATTACH LETTER TO NAVPERSCOM EXPLAINING REASON", UseTNRFont8, Brushes.Black, 27, 654, New StringFormat())
        ev.Graphics.DrawString("FOR LATE SUBMISSION.", UseTNRFont8, Brushes.Black, 27, 666, New StringFormat())
        ev.Graphics.DrawString("NUMBER OF INDIVIDUALS", UseTNRFont8, Brushes.Black, 540, 670, New StringFormat())
        ev.Graphics.DrawString("Signature of Reporting Senior (Sign and Date)", UseTNRFont8, Brushes.Black, 27, 685, New StringFormat())
        ev.Graphics.DrawString("SUMMARY GROUP AVERAGE", UseTNRFont8, Brushes.Black, 524, 703, New StringFormat())
        ev.Graphics.DrawString("Date:", UseTNRFont8, Brushes.Black, 233, 713, New StringFormat())
        ev.Graphics.DrawString("CONTINUATION SHEET", UseTNRFont8, Brushes.Black, 633, 740, New StringFormat())
        ev.Graphics.DrawString("ISIC Address", UseTNRFont8, Brushes.Black, 27, 801, New StringFormat())
        ev.Graphics.DrawString("ISIC UIC", UseTNRFont8, Brushes.Black, 233, 801, New StringFormat())
        ev.Graphics.DrawString("NAVPERSCOM USE ONLY", UseTNRFont10, Brushes.Black, 479, 800, New StringFormat())
        ev.Graphics.DrawString("Created by: BELREBEX", UseTNRFont6, Brushes.Black, 699, 803, New StringFormat())
        ' The version text is read from application settings each time the page prints.
        ev.Graphics.DrawString("Version: " & My.Settings.AppVersion.ToString, UseTNRFont6, Brushes.Black, 727, 813, New StringFormat())
        ev.Graphics.DrawString("Date Received by NAVPERSCOM:", UseTNRFont8, Brushes.Black, 480, 844, New StringFormat())
        ev.Graphics.DrawString("Reporting Senior Address", UseTNRFont8, Brushes.Black, 27, 902, New StringFormat())
        ev.Graphics.DrawString("Accepted", UseTNRFont8, Brushes.Black, 528, 898, New StringFormat())
        ev.Graphics.DrawString("Rejected/Resubmission Required", UseTNRFont8, Brushes.Black, 528, 935, New StringFormat())
        ev.Graphics.DrawString("(Signature and Date)", UseTNRFont8, Brushes.Black, 492, 968, New StringFormat())
        ev.Graphics.DrawString("E-Mail:", UseTNRFont8, Brushes.Black, 27, 1004, New StringFormat())
        ev.Graphics.DrawString("Phone:", UseTNRFont8, Brushes.Black, 27, 1016, New StringFormat())
        ev.Graphics.DrawString("Created:", UseTNRFont8, Brushes.Black, 27, 1028, New StringFormat())
        ev.Graphics.DrawString("NAVPERS 1610/1 (REV 09-2024)", UseTNRFont8, Brushes.Black, 27, 1043, New StringFormat())
        ev.Graphics.DrawString("CUI When Filled In - Previous Editions are Obsolete", UseTNRFont8, Brushes.Black, 339, 1043, New StringFormat())
        ' VB's Str reserves a leading space for the sign of non-negative numbers. With iPrintCnt =
        ' 7, the text reads "Page 1 of  7" with two spaces.
        ev.Graphics.DrawString("Page 1 of " & Str(iPrintCnt), UseTNRFont8, Brushes.Black, 742, 1043, New StringFormat())
    End Sub
    'end page 1*****************************************************************

End Module
