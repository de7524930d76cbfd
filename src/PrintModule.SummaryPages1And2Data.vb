' Prints the first two pages of the summary letter from the Reports rows whose parent is "a "
' followed by the selected folder, both handlers running the same query ordered by full name. The
' page 1 handler loads module-level header strings from the first row, draws the header, breakout,
' address, checkbox and totals blocks, and lists members in two columns of 23. The page 2 handler
' redraws the header from those same strings and lists further members in two columns of 49. Both
' handlers share PrintPage, iSummaryRow, iCount, iAdvCnt, iColumn and iPrintRow, so page 1 must
' run first in the print job, and each handler passes control on by advancing PrintPage.
Imports System.Data.Oledb

Partial Public Module PrintModule

#Region " Summary Letter "

    ''' <summary>
    ''' Page 1 handler: reads every matching row, but only draws while PrintPage is 1; after 46
    ''' listed rows it sets PrintPage to 2, and later rows are only counted in iAdvCnt.
    ''' </summary>
    Public Sub NF_SumLtrPage1Data(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ' With no database path set, nothing is drawn and the shared counters are left untouched.
        If Len(My.Settings.DBPath) > 0 Then

            Dim TmpConnStr As OleDbConnectionStringBuilder
            TmpConnStr = AddDataSourceDBPath()
            AddDBProvider(TmpConnStr)

            Dim GetAdvData As New OleDbConnection(TmpConnStr.ConnectionString)
            Dim AdvCmd As OleDbCommand
            Dim Reader As OleDbDataReader = Nothing
            Try
            GetAdvData.Open()

            ' OleDb matches "?" placeholders by position, so the single parameter below fills the
            ' one placeholder whatever its name.
            AdvCmd = New OleDbCommand("Select * from Reports where parent = ? order by fullname", GetAdvData)
            AdvCmd.Parameters.Clear()
            AdvCmd.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
            Reader = AdvCmd.ExecuteReader()
            ' Local to this call, so the header strings are reloaded from the first row in
            ' full-name order each time page 1 is printed.
            Dim FirstAdvancement As Boolean = True

            While Reader.Read()

                ' iSummaryRow counts rows in the current column, iCount counts rows drawn across
                ' all pages.
                If PrintPage = 1 Then
                    iSummaryRow = iSummaryRow + 1
                    iCount = iCount + 1

                    ' The header block reads only the first row; later rows keep these
                    ' module-level values, and page 2 draws them without reading them again.
                    If FirstAdvancement Then
                        ' A blank or unknown report type only raises a message box; printing goes
                        ' on, and the list's trait column stays empty for such rows because no
                        ' branch below matches.
                        If IsDBNull(Reader("reporttype")) OrElse Len(Trim(Reader("reporttype"))) = 0 Then
                            MsgBox("Report Type not identified for Summary Letter", MsgBoxStyle.Exclamation, "Summary Letter Error")
                        ElseIf CStr(Reader("reporttype")) = "Eval" Then
                            CalcEvalSumGrp()
                        ElseIf CStr(Reader("reporttype")) = "FitRep" Then
                            CalcFitRepSumGrp()
                        ElseIf CStr(Reader("reporttype")) = "Chief" Then
                            CalcChiefSumGrp()
                        Else
                            MsgBox("Unknown Report Type on Summary Letter: " & CStr(Reader("reporttype")), MsgBoxStyle.Exclamation, "Summary Letter Error")
                        End If

                        If Not IsDBNull(Reader("ReportingSenior")) Then
                            strName = Reader("reportingsenior")
                        End If

                        If Not IsDBNull(Reader("RSGrade")) Then
                            strGrade = Reader("rsgrade")
                        End If

                        If Not IsDBNull(Reader("RSSSN")) Then
                            strSocSecNm = FillSocSecNmb(Reader("RSSSN"), 9, True)
                        Else
                            strSocSecNm = ""
                        End If

                        If Not IsDBNull(Reader("RSUIC")) Then
                            strUIC = Reader("rsuic")
                        End If

                        If Not IsDBNull(Reader("Rate")) Then
                            strPayGrade = Reader("rate")
                        End If

                        If Not IsDBNull(Reader("PromotionStatus")) Then
                            strPromStat = Reader("promotionstatus")
                        End If

                        ' FitRep keeps the previous strDesig when Desig is null or blank; every
                        ' other report type prints "NA".
                        If Not IsDBNull(Reader("reporttype")) AndAlso CStr(Reader("reporttype")) = "FitRep" Then
                            If Not IsDBNull(Reader("Desig")) AndAlso Len(Trim(Reader("Desig"))) > 0 Then
                                strDesig = Reader("Desig")
                            End If
                        Else
                            strDesig = "NA"
                        End If

                        ' The first true flag wins; if none is true, strDutyStat keeps whatever
                        ' value it already held.
                        If Reader("active") Then
                            strDutyStat = "ACTIVE"
                        ElseIf Reader("inactive") Then
                            strDutyStat = "INACTIVE"
                        ElseIf Reader("tar") Then
                            strDutyStat = "FTS"
                        ElseIf Reader("atadsw") Then
                            strDutyStat = "AT/ADSW 265"
                        End If

                        If Not IsDBNull(Reader("BilletSubcat")) Then
                            strBilletSubcat = Reader("billetsubcat")
                        End If

                        ' Same first-true rule as duty status; with no flag set, strReportType
                        ' keeps its earlier value.
                        If Reader("regular") Then
                            strReportType = "REGULAR"
                        ElseIf Reader("concurrent") Then
                            strReportType = "CONCURRENT"
                        ElseIf Reader("opscdr") Then
                            strReportType = "OPSCDR"
                        End If

                        If Not IsDBNull(Reader("UIC")) Then
                            strMbrUIC = Reader("UIC")
                        End If

                        If Not IsDBNull(Reader("ToDate")) Then
                            ' Formats as two-digit year, month abbreviation from the current
                            ' culture, and two-digit day, then upper-cases the result so the month
                            ' reads in capitals.
                            strRptEndDte = UCase(String.Format("{0:yyMMMdd}", Reader("ToDate")))
                        End If

                        strSP = Reader("SummarySP")
                        strProg = Reader("SummaryProg")
                        strProm = Reader("SummaryProm")
                        strMP = Reader("SummaryMP")
                        strEP = Reader("SummaryEP")
                        ' Total of the five summary counts; Str leaves a leading space for
                        ' non-negative numbers, so 1+2+3+0+4 gives " 10". All five columns must
                        ' hold numbers for CInt to succeed.
                        strBreakOut = Str(CInt(Reader("SummarySP")) + CInt(Reader("SummaryProg")) + CInt(Reader("SummaryProm")) + CInt(Reader("SummaryMP")) + CInt(Reader("SummaryEP")))

                        strRSAddress1 = ""
                        strRSAddress2 = ""
                        If Not IsDBNull(Reader("RSAddress1")) Then
                            strRSAddress1 = Reader("rsaddress1")
                        End If

                        If Not IsDBNull(Reader("RSAddress2")) Then
                            strRSAddress2 = Reader("RSAddress2")
                        End If

                        strRSAddress3 = ""
                        If Not IsDBNull(Reader("RSCity")) Then
                            strRSAddress3 = strRSAddress3 & Reader("RSCity")
                        End If

                        If Not IsDBNull(Reader("RSState")) Then
                            strRSAddress3 = strRSAddress3 & " " & Reader("RSState")
                        End If

                        If Not IsDBNull(Reader("RSZipCd")) Then
                            Dim tmpString As String
                            ' The zip is appended only when the formatted text is non-blank.
                            tmpString = FormatStringNumbers("ZipCd", Reader("RSZipCd"))
                            If Len(Trim(tmpString)) > 0 Then
                                strRSAddress3 = strRSAddress3 & " " & tmpString
                            End If
                        End If
                        FirstAdvancement = False
                    End If

                    ' Everything in this block is redrawn for each listed row at the same
                    ' coordinates, so identical header text lands on the same spot each time.
                    With ev.Graphics
                        'Reporting Senior Information 
                        .DrawString(strName, UseCNFont12, Brushes.Black, 29, 78, New StringFormat)
                        .DrawString(strGrade, UseCNFont12, Brushes.Black, 259, 78, New StringFormat)
                        .DrawString(strSocSecNm, UseCNFont12, Brushes.Black, 508, 78, New StringFormat)
                        .DrawString(strUIC, UseCNFont12, Brushes.Black, 641, 78, New StringFormat)
                        .DrawString(strPayGrade, UseCNFont12, Brushes.Black, 29, 111, New StringFormat)
                        .DrawString(strPromStat, UseCNFont12, Brushes.Black, 259, 111, New StringFormat)
                        .DrawString(strDesig, UseCNFont12, Brushes.Black, 508, 111, New StringFormat)
                        .DrawString(strDutyStat, UseCNFont12, Brushes.Black, 641, 111, New StringFormat)
                        .DrawString(strBilletSubcat, UseCNFont12, Brushes.Black, 29, 146, New StringFormat)
                        .DrawString(strReportType, UseCNFont12, Brushes.Black, 259, 146, New StringFormat)
                        .DrawString(strMbrUIC, UseCNFont12, Brushes.Black, 508, 146, New StringFormat)
                        .DrawString(strRptEndDte, UseCNFont12, Brushes.Black, 641, 146, New StringFormat)

                        'Breakout Information              
                        .DrawString(strBreakOut, UseCNFont12, Brushes.Black, 145, 210, New StringFormat)
                        .DrawString(strSP, UseCNFont12, Brushes.Black, 275, 210, New StringFormat)
                        .DrawString(strProg, UseCNFont12, Brushes.Black, 390, 210, New StringFormat)
                        .DrawString(strProm, UseCNFont12, Brushes.Black, 495, 210, New StringFormat)
                        .DrawString(strMP, UseCNFont12, Brushes.Black, 610, 210, New StringFormat)
                        .DrawString(strEP, UseCNFont12, Brushes.Black, 722, 210, New StringFormat)

                        'Summary Letter Address Information
                        .DrawString(NF_Summary.tbSAddress.Text, UseCNFont9, Brushes.Black, New RectangleF(29, 821, 250, 120))
                        If Len(Trim(strRSAddress1)) > 0 Then
                            .DrawString(strRSAddress1, UseCNFont9, Brushes.Black, New RectangleF(29, 920, 250, 136))
                        End If
                        Dim RowPosition As Integer = 920
                        If Len(Trim(strRSAddress2)) > 0 Then
                            RowPosition = RowPosition + 20
                            .DrawString(strRSAddress2, UseCNFont9, Brushes.Black, New RectangleF(29, RowPosition, 250, 154))
                        End If
                        If Len(Trim(strRSAddress3)) > 0 Then
                            RowPosition = RowPosition + 20
                            .DrawString(strRSAddress3, UseCNFont9, Brushes.Black, New RectangleF(29, RowPosition, 250, 172))
                        End If

                        'Checked box information
                        If NF_Summary.cbSOnTimeYes.Checked = True Then
                            .DrawString("X", UseCNFont12, Brushes.Black, 258, 631, New StringFormat)
                        End If
                        If NF_Summary.cbSOnTimeNo.Checked = True Then
                            .DrawString("X", UseCNFont12, Brushes.Black, 323, 631, New StringFormat)
                        End If

                        ' Right-to-left layout makes values of different widths line up at their
                        ' right end near the given x.
                        Dim RightToLeftFormat As StringFormat = New System.Drawing.StringFormat(StringFormatFlags.DirectionRightToLeft)
                        ' NOB rows show the count text box and the literal "NOB" instead of the
                        ' breakout total and trait ratio.
                        If Reader("nob") Then
                            .DrawString(NF_Summary.tbSCnt.Text, UseCNFont12, Brushes.Black, 780, 670, RightToLeftFormat)
                            .DrawString("NOB", UseCNFont12, Brushes.Black, 770, 703, RightToLeftFormat)
                        Else
                            .DrawString(strBreakOut, UseCNFont12, Brushes.Black, 780, 670, RightToLeftFormat)
                            ' Division of two integers with "/" gives a Double; "f" prints it
                            ' fixed-point with the culture's default decimals, so 35 over 10 shows
                            ' 3.50 under a two-digit culture.
                            Dim ratio As Double = CInt(NF_Summary.tbSTraitSum.Text) / CInt(NF_Summary.tbSTrait.Text)
                            .DrawString(ratio.ToString("f"), UseCNFont12, Brushes.Black, 770, 703, RightToLeftFormat)
                        End If

                        .DrawString(NF_Summary.tbSEMail.Text, UseCNFont9, Brushes.Black, 65, 1004, New StringFormat)
                        ' A TextBox Text is a String, so only the trimmed-length test decides
                        ' whether the phone line is drawn.
                        If Not IsDBNull(NF_Summary.tbSPhone.Text) AndAlso Len(Trim(NF_Summary.tbSPhone.Text)) > 0 Then
                            Dim tmpString As String
                            tmpString = FormatStringNumbers("Phone", NF_Summary.tbSPhone.Text)
                            .DrawString(tmpString, UseCNFont9, Brushes.Black, 65, 1016, New StringFormat)
                        End If
                        ' Prints the current date and time in the culture's default format when
                        ' the page is rendered.
                        .DrawString(CStr(Now()), UseCNFont9, Brushes.Black, 65, 1028, New StringFormat)

                        'Advancement List information
                        iPrintRow = iPrintRow + 15
                        ' Each row moves down 15 units, with 2 extra after rows 12 and 14 of a
                        ' column; from a reset of 252, row 1 lands at 267 and row 14 at
                        ' 252+210+4=466.
                        If iSummaryRow = 12 Or iSummaryRow = 14 Then
                            iPrintRow = iPrintRow + 2
                        End If
                        ' Column 1 holds 23 rows; reaching 23 switches to column 2, resets the row
                        ' position and restarts the row count at zero.
                        If iColumn = 1 Then
                            .DrawString(FindLastName(Reader("FullName")), UseCNFont12, Brushes.Black, 29, iPrintRow, New StringFormat)
                            .DrawString(FillSocSecNmb(Reader("SSN"), 4, False), UseCNFont12, Brushes.Black, 215, iPrintRow, New StringFormat)
                            If Reader("nob") Then
                                .DrawString("NOB", UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                            Else
                                If CStr(Reader("reporttype")) = "Eval" Then
                                    .DrawString(CalcIndividualEvalTrait(Reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "FitRep" Then
                                    .DrawString(CalcIndividualFitRepTrait(Reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "Chief" Then
                                    .DrawString(CalcIndividualChiefTrait(Reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                                End If
                            End If
                            ' Resetting iSummaryRow here keeps the check at the end of this block
                            ' from firing when column 1 fills.
                            If iSummaryRow = 23 Then
                                iColumn = 2
                                iPrintRow = 252
                                iSummaryRow = 0
                            End If
                        Else
                            .DrawString(FindLastName(Reader("FullName")), UseCNFont12, Brushes.Black, 416, iPrintRow, New StringFormat)
                            .DrawString(FillSocSecNmb(Reader("SSN"), 4, False), UseCNFont12, Brushes.Black, 606, iPrintRow, New StringFormat)
                            If Reader("nob") Then
                                .DrawString("NOB", UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                            Else
                                If CStr(Reader("reporttype")) = "Eval" Then
                                    .DrawString(CalcIndividualEvalTrait(Reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "FitRep" Then
                                    .DrawString(CalcIndividualFitRepTrait(Reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "Chief" Then
                                    .DrawString(CalcIndividualChiefTrait(Reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                                End If
                            End If
                        End If

                        ' Reached only when column 2 fills, giving 46 rows on page 1; the mark is
                        ' drawn at (769,734), and PrintPage moves to 2 with the column and
                        ' position reset for the next page.
                        If iSummaryRow = 23 Then
                            .DrawString("X", UseCNFont12, Brushes.Black, 769, 734, New StringFormat)
                            iColumn = 1
                            iPrintRow = 252
                            iSummaryRow = 0
                            PrintPage = 2
                        End If
                    End With
                End If
                ' Counts every row read, whether drawn or not; page 2 compares this against
                ' iCount.
                iAdvCnt = iAdvCnt + 1
            End While

            Finally
            ' The Finally block closes the reader and connection even when drawing or data
            ' conversion throws.
            If Reader IsNot Nothing Then Reader.Close()
            GetAdvData.Close()
            GetAdvData.Dispose()
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Page 2 handler: rereads the same rows and draws only while PrintPage is 2, reusing the
    ''' header strings page 1 loaded.
    ''' </summary>
    Public Sub NF_SumLtrPage2Data(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty database path leaves the page blank and the counters as they were.
        If Len(My.Settings.DBPath) > 0 Then

            Dim TmpConnStr As OleDbConnectionStringBuilder
            TmpConnStr = AddDataSourceDBPath()
            AddDBProvider(TmpConnStr)

            Dim GetAdvData As New OleDbConnection(TmpConnStr.ConnectionString)
            GetAdvData.Open()

            Dim AdvCmd As OleDbCommand
            Dim Reader As OleDbDataReader
            ' Same query and order as page 1, so row positions line up with the counts page 1 left
            ' behind.
            AdvCmd = New OleDbCommand("Select * from Reports where parent = ? order by fullname", GetAdvData)
            AdvCmd.Parameters.Clear()
            AdvCmd.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
            Reader = AdvCmd.ExecuteReader()

            While Reader.Read()

                If PrintPage = 2 Then
                    ' Rows are skipped until the running read count iAdvCnt reaches iCount, the
                    ' number already drawn; each drawn row then raises both counters together.
                    If iAdvCnt >= iCount Then
                        iSummaryRow = iSummaryRow + 1
                        iCount = iCount + 1

                        ' Only the header and breakout blocks are repeated here; the address,
                        ' checkbox and totals blocks appear on page 1 alone.
                        With ev.Graphics
                            'Reporting Senior Information 
                            .DrawString(strName, UseCNFont12, Brushes.Black, 29, 78, New StringFormat)
                            .DrawString(strGrade, UseCNFont12, Brushes.Black, 259, 78, New StringFormat)
                            .DrawString(strSocSecNm, UseCNFont12, Brushes.Black, 508, 78, New StringFormat)
                            .DrawString(strUIC, UseCNFont12, Brushes.Black, 641, 78, New StringFormat)
                            .DrawString(strPayGrade, UseCNFont12, Brushes.Black, 29, 111, New StringFormat)
                            .DrawString(strPromStat, UseCNFont12, Brushes.Black, 259, 111, New StringFormat)
                            .DrawString(strDesig, UseCNFont12, Brushes.Black, 508, 111, New StringFormat)
                            .DrawString(strDutyStat, UseCNFont12, Brushes.Black, 641, 111, New StringFormat)
                            .DrawString(strBilletSubcat, UseCNFont12, Brushes.Black, 29, 146, New StringFormat)
                            .DrawString(strReportType, UseCNFont12, Brushes.Black, 259, 146, New StringFormat)
                            .DrawString(strMbrUIC, UseCNFont12, Brushes.Black, 508, 146, New StringFormat)
                            .DrawString(strRptEndDte, UseCNFont12, Brushes.Black, 641, 146, New StringFormat)

                            'Breakout Information              
                            .DrawString(strBreakOut, UseCNFont12, Brushes.Black, 145, 210, New StringFormat)
                            .DrawString(strSP, UseCNFont12, Brushes.Black, 275, 210, New StringFormat)
                            .DrawString(strProg, UseCNFont12, Brushes.Black, 390, 210, New StringFormat)
                            .DrawString(strProm, UseCNFont12, Brushes.Black, 495, 210, New StringFormat)
                            .DrawString(strMP, UseCNFont12, Brushes.Black, 610, 210, New StringFormat)
                            .DrawString(strEP, UseCNFont12, Brushes.Black, 722, 210, New StringFormat)

                            'Advancement List information
                            iPrintRow = iPrintRow + 15
                            ' Extra offsets after rows 12, 14, 32, 42 and 48 of a column, and 1
                            ' after row 27; from 252, row 27 lands at 252+405+4+1=662.
                            Select Case iSummaryRow
                                Case 12, 14, 32, 42, 48
                                    iPrintRow = iPrintRow + 2
                                Case 27
                                    iPrintRow = iPrintRow + 1
                            End Select
                            ' Columns here hold 49 rows each, 98 for the page, with the same reset
                            ' to 252 when a column fills.
                            If iColumn = 1 Then
                                .DrawString(FindLastName(Reader("FullName")), UseCNFont12, Brushes.Black, 29, iPrintRow, New StringFormat)
                                .DrawString(FillSocSecNmb(Reader("SSN"), 4, False), UseCNFont12, Brushes.Black, 215, iPrintRow, New StringFormat)
                                ' The trait column picks its calculation by report type; any other
                                ' type leaves the column blank.
                                If CStr(Reader("reporttype")) = "Eval" Then
                                    .DrawString(CalcIndividualEvalTrait(Reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "FitRep" Then
                                    .DrawString(CalcIndividualFitRepTrait(Reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "Chief" Then
                                    .DrawString(CalcIndividualChiefTrait(Reader), UseCNFont12, Brushes.Black, 322, iPrintRow, New StringFormat)
                                End If
                                If iSummaryRow = 49 Then
                                    iColumn = 2
                                    iPrintRow = 252
                                    iSummaryRow = 0
                                End If
                            Else
                                .DrawString(FindLastName(Reader("FullName")), UseCNFont12, Brushes.Black, 416, iPrintRow, New StringFormat)
                                .DrawString(FillSocSecNmb(Reader("SSN"), 4, False), UseCNFont12, Brushes.Black, 606, iPrintRow, New StringFormat)
                                If CStr(Reader("reporttype")) = "Eval" Then
                                    .DrawString(CalcIndividualEvalTrait(Reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "FitRep" Then
                                    .DrawString(CalcIndividualFitRepTrait(Reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                                ElseIf CStr(Reader("reporttype")) = "Chief" Then
                                    .DrawString(CalcIndividualChiefTrait(Reader), UseCNFont12, Brushes.Black, 713, iPrintRow, New StringFormat)
                                End If

                                ' Filling column 2 moves PrintPage to 3 and resets column,
                                ' position and row count for that page.
                                If iSummaryRow = 49 Then
                                    PrintPage = 3
                                    iColumn = 1
                                    iPrintRow = 252
                                    iSummaryRow = 0
                                End If
                            End If
                        End With
                    End If
                End If
                ' Counts every row read in this pass, drawn or not.
                iAdvCnt = iAdvCnt + 1
            End While

            ' The reader is closed before the connection it uses.
            Reader.Close()
            GetAdvData.Close()
            GetAdvData.Dispose()

        End If
    End Sub

#End Region

End Module
