' Checks that a folder of reports agrees on shared fields and that its promotion-recommendation
' summary counts add up, logging each failing row through LogMsg under a numeric check id. Each
' routine takes an open OleDbDataReader, walks it forward once, and closes it at the end. Most
' checks take the first row's value as the reference and compare every later row against it.
' FolderCalcSummaryConsistency tallies recommendations into text boxes on NF_Validate, and
' FolderCheckSummaryConsistency reads those boxes back, so the tally must run first on the same
' folder.
Imports System.Data.OleDb
Imports System.Math

Partial Module ValidationModule

    ''' <summary>
    ''' Check 17: compares each row's Regular flag against the first row's flag. The first row only
    ''' sets the reference and is never logged.
    ''' </summary>
    Public Sub FolderCheckRegularConsistency(rs As OleDbDataReader)
        'All reports in file should be either regular or end of tour or whatever
        'Validate check #17
        Dim sRegular As Boolean
        Dim sName As Object

        ' This consumes the first row, so the loop below starts from the second record.
        rs.Read()
        sRegular = rs("Regular")

        Do While rs.Read()
            ' Unlike the text checks below, no blank test is made here, so every later row is
            ' compared.
            If sRegular <> CBool(rs("Regular")) Then
                ' Chief reports build the display name from the separate name columns. All other
                ' report types use FullName. The same expression recurs in every routine.
                sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                LogMsg("17", "Failed", rs("SSN"), sName, "Not consistent within group")
            End If
        Loop

        ' The reader is closed here, so the caller cannot reuse it afterwards.
        rs.Close()
    End Sub

    ''' <summary>
    ''' Check 21: billet subcategory must match the first row. Later rows with a null or
    ''' whitespace-only value are skipped rather than logged.
    ''' </summary>
    Public Sub FolderCheckBilletSubcatConsistency(rs As OleDbDataReader)
        'All reports in folder should be same billet subcategory
        'Validate check #21
        Dim sSubcat As String
        Dim sName As Object
        rs.Read()

        ' A null or blank first value becomes an empty reference. In that case every later
        ' non-blank row differs from it and is logged.
        sSubcat = If((Not IsDBNull(rs("BilletSubcat")) AndAlso Len(Trim(rs("BilletSubcat"))) <> 0), CStr(rs("BilletSubcat")), "")

        Do While rs.Read()
            ' Trim plus Len treats values made only of spaces as blank, the same as DBNull.
            If Not IsDBNull(rs("BilletSubcat")) AndAlso Len(Trim(rs("BilletSubcat"))) > 0 Then
                If sSubcat <> CStr(rs("BilletSubcat")) Then
                    sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg("21", "Failed", rs("SSN"), sName, "Not consistent with group")
                End If
            End If
        Loop

        rs.Close()
    End Sub

    ''' <summary>
    ''' Check 22 follows the same pattern as check 21, applied to the ReportingSenior column.
    ''' </summary>
    Public Sub FolderCheckReportingSeniorConsistency(rs As OleDbDataReader)
        'All reports should be the same reporting senior
        'Validate check #22
        Dim sReportSen As String
        Dim sName As Object
        rs.Read()

        sReportSen = If((Not IsDBNull(rs("ReportingSenior")) AndAlso Len(Trim(rs("ReportingSenior"))) <> 0), CStr(rs("ReportingSenior")), "")

        Do While rs.Read()
            If Not IsDBNull(rs("ReportingSenior")) AndAlso Len(Trim(rs("ReportingSenior"))) > 0 Then
                If CStr(rs("ReportingSenior")) <> sReportSen Then
                    sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg("22", "Failed", rs("SSN"), sName, "Not consistent within group")
                End If
            End If
        Loop

        rs.Close()
    End Sub

    ''' <summary>
    ''' Check 23 follows the same first-row-reference pattern, applied to RSGrade.
    ''' </summary>
    Public Sub FolderCheckRSGradeConsistency(rs As OleDbDataReader)
        'All reports in folder should be same RS Grade
        'Validate check #23
        Dim sRSGrade As String
        Dim sName As Object
        rs.Read()

        sRSGrade = If((Not IsDBNull(rs("RSGrade")) AndAlso Len(Trim(rs("RSGrade"))) <> 0), CStr(rs("RSGrade")), "")

        Do While rs.Read()
            If Not IsDBNull(rs("RSGrade")) AndAlso Len(Trim(rs("RSGrade"))) > 0 Then
                If CStr(rs("RSGrade")) <> sRSGrade Then
                    sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg("23", "Failed", rs("SSN"), sName, "Not consistent within group")
                End If
            End If
        Loop

        rs.Close()
    End Sub

    ''' <summary>
    ''' Check 24 follows the same first-row-reference pattern, applied to RSDesig.
    ''' </summary>
    Public Sub FolderCheckRSDesigConsistency(rs As OleDbDataReader)
        'All reports in folder should have same RS Designator
        'Validate check #24
        Dim sRSDesig As String
        Dim sName As Object
        rs.Read()

        sRSDesig = If((Not IsDBNull(rs("RSDesig")) AndAlso Len(Trim(rs("RSDesig"))) <> 0), CStr(rs("RSDesig")), "")

        Do While rs.Read()
            If Not IsDBNull(rs("RSDesig")) AndAlso Len(Trim(rs("RSDesig"))) > 0 Then
                If CStr(rs("RSDesig")) <> sRSDesig Then
                    sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg("24", "Failed", rs("SSN"), sName, "Not consistent within group")
                End If
            End If
        Loop

        rs.Close()
    End Sub

    ''' <summary>
    ''' Check 25 follows the same first-row-reference pattern, applied to RSTitle.
    ''' </summary>
    Public Sub FolderCheckRSTitleConsistency(rs As OleDbDataReader)
        'All reports in folder should have same Reporting Senior Title
        'Validate check #25
        Dim sRSTitle As String
        Dim sName As Object
        rs.Read()

        sRSTitle = If((Not IsDBNull(rs("RSTitle")) AndAlso Len(Trim(rs("RSTitle"))) <> 0), CStr(rs("RSTitle")), "")

        Do While rs.Read()
            If Not IsDBNull(rs("RSTitle")) AndAlso Len(Trim(rs("RSTitle"))) > 0 Then
                If CStr(rs("RSTitle")) <> sRSTitle Then
                    sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg("25", "Failed", rs("SSN"), sName, "Not consistent within group")
                End If
            End If
        Loop

        rs.Close()
    End Sub

    ''' <summary>
    ''' Check 26 follows the same first-row-reference pattern, applied to RSUIC.
    ''' </summary>
    Public Sub FolderCheckRSUicConsistency(rs As OleDbDataReader)
        'All reports in folder should have same RS UIC
        'Validate check #26
        Dim sRSUic As String
        Dim sName As Object
        rs.Read()

        sRSUic = If((Not IsDBNull(rs("RSUIC")) AndAlso Len(Trim(rs("RSUIC"))) <> 0), CStr(rs("RSUIC")), "")

        Do While rs.Read()
            If Not IsDBNull(rs("RSUIC")) AndAlso Len(Trim(rs("RSUIC"))) > 0 Then
                If CStr(rs("RSUIC")) <> sRSUic Then
                    sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg("26", "Failed", rs("SSN"), sName, "Not consistent within group")
                End If
            End If
        Loop

        rs.Close()
    End Sub

    ''' <summary>
    ''' Check 27 compares RSSSN values after both sides pass through FillSocSecNmb with the same
    ''' arguments. Blank rows are not skipped here.
    ''' </summary>
    Public Sub FolderCheckRSSsnConsistency(rs As OleDbDataReader)
        'All reports in folder should have same RS SSN
        'Validate check #27
        Dim sRSSsn As String
        Dim sName As Object
        rs.Read()

        ' Running the reference and each row through the same FillSocSecNmb call means they are
        ' compared in one common form.
        sRSSsn = FillSocSecNmb(rs("RSSSN"), 9, False)

        Do While rs.Read()
            If FillSocSecNmb(rs("RSSSN"), 9, False) <> sRSSsn Then
                sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                LogMsg("27", "Failed", rs("SSN"), sName, "Not consistent within group")
            End If
        Loop

        rs.Close()
    End Sub

    ''' <summary>
    ''' Counts rows by PromotionRecom code 1 to 5 and publishes the counts to NF_Validate for
    ''' FolderCheckSummaryConsistency. Example: codes 1, 2, 2, 7 and one null give SP 1, Prog 2,
    ''' Group 4.
    ''' </summary>
    Public Sub FolderCalcSummaryConsistency(rs As OleDbDataReader)
        Dim sp As Integer = 0
        Dim ps As Integer = 0
        Dim pr As Integer = 0
        Dim mk As Integer = 0
        Dim pk As Integer = 0
        Dim iTotal As Integer = 0

        Do While rs.Read()
            ' Null recommendations are left out of every count, including the group total.
            If Not IsDBNull(rs("PromotionRecom")) Then
                Select Case CInt(rs("PromotionRecom"))
                    Case 1 : sp += 1
                    Case 2 : ps += 1
                    Case 3 : pr += 1
                    Case 4 : mk += 1
                    Case 5 : pk += 1
                End Select
                ' Codes outside 1 to 5 match no Case but still add to the total. The five counts
                ' can therefore sum to less than tbGroup.
                iTotal += 1
            End If
        Loop

        ' The text boxes act as the shared state between this tally and the consistency check.
        NF_Validate.tbSP.Text = sp.ToString
        NF_Validate.tbProg.Text = ps.ToString
        NF_Validate.tbProm.Text = pr.ToString
        NF_Validate.tbMP.Text = mk.ToString
        NF_Validate.tbEP.Text = pk.ToString
        NF_Validate.tbGroup.Text = iTotal.ToString
        rs.Close()
    End Sub

    ''' <summary>
    ''' Compares each report's self-declared summary counts against the tallied folder counts. Rows
    ''' whose NOB flag is set must instead declare all zeros.
    ''' </summary>
    Public Sub FolderCheckSummaryConsistency(rs As OleDbDataReader)
        'All reports in folder should have same Summary Grouping counts
        Dim sp As Integer
        Dim ps As Integer
        Dim pr As Integer
        Dim mk As Integer
        Dim pk As Integer
        Dim sTitle As String
        ' The Text values convert implicitly to Integer. The boxes must already hold numbers
        ' written by FolderCalcSummaryConsistency.
        Dim nsp As Integer = NF_Validate.tbSP.Text
        Dim nps As Integer = NF_Validate.tbProg.Text
        Dim npr As Integer = NF_Validate.tbProm.Text
        Dim nmk As Integer = NF_Validate.tbMP.Text
        Dim npk As Integer = NF_Validate.tbEP.Text
        Dim ngroup As Integer = NF_Validate.tbGroup.Text
        Dim sName As Object

        Do While rs.Read()
            ' Failures are logged as check "46" for Eval reports and "43" for every other report
            ' type, including a null type.
            sTitle = If(Not IsDBNull(rs("reporttype")) AndAlso CStr(rs("reporttype")) = "Eval", "46", "43")
            sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))

            ' CBool runs on NOB with no null test, so each row is expected to carry a value.
            If Not CBool(rs("NOB")) Then
                sp = If((Not IsDBNull(rs("SummarySP")) AndAlso Len(Trim(rs("SummarySP"))) <> 0), CInt(rs("SummarySP")), 0)
                ps = If((Not IsDBNull(rs("SummaryProg")) AndAlso Len(Trim(rs("SummaryProg"))) <> 0), CInt(rs("SummaryProg")), 0)
                pr = If((Not IsDBNull(rs("SummaryProm")) AndAlso Len(Trim(rs("SummaryProm"))) <> 0), CInt(rs("SummaryProm")), 0)
                mk = If((Not IsDBNull(rs("SummaryMP")) AndAlso Len(Trim(rs("SummaryMP"))) <> 0), CInt(rs("SummaryMP")), 0)
                pk = If((Not IsDBNull(rs("SummaryEP")) AndAlso Len(Trim(rs("SummaryEP"))) <> 0), CInt(rs("SummaryEP")), 0)

                ' All five counts must match the tally. Any single mismatch logs one message for
                ' the row.
                If nsp <> sp OrElse nps <> ps OrElse npr <> pr OrElse nmk <> mk OrElse npk <> pk Then
                    LogMsg(sTitle, "Failed", rs("SSN"), sName, "Not consistent within group")
                End If

                ' This test is separate from the one above, so one row can log both messages.
                If sp + ps + pr + mk + pk <> ngroup Then
                    LogMsg(sTitle, "Failed", rs("SSN"), sName, "Summary total not same as group size")
                End If
            Else
                ' NOB rows read the same five columns, but here only their sum matters.
                sp = If((Not IsDBNull(rs("SummarySP")) AndAlso Len(Trim(rs("SummarySP"))) <> 0), CInt(rs("SummarySP")), 0)
                ps = If((Not IsDBNull(rs("SummaryProg")) AndAlso Len(Trim(rs("SummaryProg"))) <> 0), CInt(rs("SummaryProg")), 0)
                pr = If((Not IsDBNull(rs("SummaryProm")) AndAlso Len(Trim(rs("SummaryProm"))) <> 0), CInt(rs("SummaryProm")), 0)
                mk = If((Not IsDBNull(rs("SummaryMP")) AndAlso Len(Trim(rs("SummaryMP"))) <> 0), CInt(rs("SummaryMP")), 0)
                pk = If((Not IsDBNull(rs("SummaryEP")) AndAlso Len(Trim(rs("SummaryEP"))) <> 0), CInt(rs("SummaryEP")), 0)
                ' Any nonzero count on a NOB row fails, and it reuses the group-size message text.
                If sp + ps + pr + mk + pk <> 0 Then
                    LogMsg(sTitle, "Failed", rs("SSN"), sName, "Summary total not same as group size")
                End If
            End If
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' Flags reports whose summary distribution exceeds share limits. Rows with NOB set are
    ''' ignored.
    ''' </summary>
    Public Sub FolderCheckSummaryNumbers(rs As OleDbDataReader)
        Dim iTotal As Integer
        Dim mk As Integer
        Dim pk As Integer
        Dim sTitle As String
        Dim sName As Object
        Dim s As Boolean

        Do While rs.Read()
            ' Both the title and the total are computed per row, from that row's own summary
            ' columns.
            If Not CBool(rs("NOB")) Then
                sTitle = If(Not IsDBNull(rs("reporttype")) AndAlso CStr(rs("reporttype")) = "Eval", "46", "43")

                ' The row's group size is the sum of its five declared counts, with blank or null
                ' counts taken as 0.
                iTotal = If((Not IsDBNull(rs("SummarySP")) AndAlso Len(Trim(rs("SummarySP"))) <> 0), CInt(rs("SummarySP")), 0) +
                    If((Not IsDBNull(rs("SummaryProg")) AndAlso Len(Trim(rs("SummaryProg"))) <> 0), CInt(rs("SummaryProg")), 0) +
                    If((Not IsDBNull(rs("SummaryProm")) AndAlso Len(Trim(rs("SummaryProm"))) <> 0), CInt(rs("SummaryProm")), 0) +
                    If((Not IsDBNull(rs("SummaryMP")) AndAlso Len(Trim(rs("SummaryMP"))) <> 0), CInt(rs("SummaryMP")), 0) +
                    If((Not IsDBNull(rs("SummaryEP")) AndAlso Len(Trim(rs("SummaryEP"))) <> 0), CInt(rs("SummaryEP")), 0)
                mk = If((Not IsDBNull(rs("SummaryMP")) AndAlso Len(Trim(rs("SummaryMP"))) <> 0), CInt(rs("SummaryMP")), 0)
                pk = If((Not IsDBNull(rs("SummaryEP")) AndAlso Len(Trim(rs("SummaryEP"))) <> 0), CInt(rs("SummaryEP")), 0)

                s = False
                ' With fewer than three reports, only a group of 2 with more than one EP is
                ' flagged. Example: SP 0, EP 2 gives total 2, which is flagged, while a total of 1
                ' never is.
                If iTotal < 3 Then
                    If iTotal = 2 AndAlso pk > 1 Then
                        s = True
                    End If
                Else
                    ' EP may not exceed 20 percent of the group, rounded up. Example: total 7
                    ' gives Ceiling(1.4) = 2, so 3 EP fails.
                    If pk > Ceiling(iTotal * 0.2) Then
                        s = True
                    Else
                        ' The combined MP plus EP limit depends on the pay grade that
                        ' RateToPayGrade returns. Grades not listed get no combined limit.
                        Select Case RateToPayGrade(rs("Rate"))
                            Case "E5", "E6", "O3"
                                ' For E5, E6 and O3 the limit is 60 percent, rounded up. Example:
                                ' total 7 gives Ceiling(4.2) = 5, so MP + EP = 6 fails.
                                If mk + pk > Ceiling(iTotal * 0.6) Then
                                    s = True
                                End If
                            Case "O5", "O6"
                                ' For O5 and O6 the limit is 40 percent, rounded up. Example:
                                ' total 7 gives Ceiling(2.8) = 3.
                                If mk + pk > Ceiling(iTotal * 0.4) Then
                                    s = True
                                End If
                        End Select
                    End If
                End If

                If s Then
                    sName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg(sTitle, "Failed", rs("SSN"), sName, "Not within NPC guidelines")
                End If
            End If
        Loop

        ' The reader is closed after the last row, as in every other routine here.
        rs.Close()
    End Sub

End Module
