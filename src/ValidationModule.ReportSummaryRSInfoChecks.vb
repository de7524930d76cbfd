' Validates the summary counts, retention marks, reporting-senior address and reporting-senior
' info of one report record, and logs each failure through LogMsg under a log-type code chosen
' from the report type. Record data comes from the current row of an OleDbDataReader that the
' caller has already positioned. These methods only read columns and never advance it. A field
' counts as blank when it is DBNull or holds only whitespace. ReportCheckRrsInfo uses
' ItContainsSpecialCharacters to learn whether a value is Nothing (all characters legal), "Not
' marked" (blank) or a list of illegal characters, and only then parses the free-text
' reporting-senior line.
Imports System.Data.OleDb

Partial Module ValidationModule

    ''' <summary>
    ''' Collects at most one failure in failMessage and logs it at RET_CheckSummary. Each failing
    ''' branch jumps straight there, so later rules are skipped once one fails. The
    ''' promotion-recommendation conflict is the exception: it is logged on its own, so one record
    ''' can produce two entries.
    ''' </summary>
    Public Sub ReportCheckSummary(ByVal rpttype As String, ByVal rs As OleDbDataReader)
        Dim ldStrLogType As String
        ' Any report type other than "Eval" logs under "43".
        If rpttype = "Eval" Then ldStrLogType = "46" Else ldStrLogType = "43"
        Dim failMessage As String

        ' **************************************************************************
        ' Extract data
        ' **************************************************************************
        Dim PromotionRecom As Integer = If(IsDBNull(rs("PromotionRecom")), -1, rs("PromotionRecom"))
        ' A null, empty or all-blank entry becomes -1. It then never matches the "= 0" conflict
        ' checks, and counts as 0 in the total.
        Dim SummarySP As Integer = If(Not IsDBNull(rs("SummarySP")) AndAlso Len(Trim(rs("SummarySP"))) <> 0, rs("SummarySP"), -1)
        Dim SummaryProg As Integer = If(Not IsDBNull(rs("SummaryProg")) AndAlso Len(Trim(rs("SummaryProg"))) <> 0, rs("SummaryProg"), -1)
        Dim SummaryProm As Integer = If(Not IsDBNull(rs("SummaryProm")) AndAlso Len(Trim(rs("SummaryProm"))) <> 0, rs("SummaryProm"), -1)
        Dim SummaryMP As Integer = If(Not IsDBNull(rs("SummaryMP")) AndAlso Len(Trim(rs("SummaryMP"))) <> 0, rs("SummaryMP"), -1)
        Dim SummaryEP As Integer = If(Not IsDBNull(rs("SummaryEP")) AndAlso Len(Trim(rs("SummaryEP"))) <> 0, rs("SummaryEP"), -1)

        ' **************************************************************************
        ' Do the NOB
        ' **************************************************************************
        If Not IsDBNull(rs("NOB")) AndAlso rs("NOB") Then
            ' The summary entries use -1 for blank, and -1 is not 0, so an NOB report needs every
            ' summary entry explicitly set to 0; leaving them blank fails.
            If SummarySP <> 0 OrElse SummaryProg <> 0 OrElse SummaryProm <> 0 OrElse SummaryMP <> 0 OrElse SummaryEP <> 0 Then
                failMessage = "Summary entries must be 0 For NOB report"
            End If
            ' An NOB report skips the conflict, total and grade checks whatever the result above.
            GoTo RET_CheckSummary
        End If

        ' **************************************************************************
        ' Verify Recom compared with promotion Recom
        ' **************************************************************************
        If (PromotionRecom = 1 AndAlso SummarySP = 0) OrElse
               (PromotionRecom = 2 AndAlso SummaryProg = 0) OrElse
               (PromotionRecom = 3 AndAlso SummaryProm = 0) OrElse
               (PromotionRecom = 4 AndAlso SummaryMP = 0) OrElse
               (PromotionRecom = 5 AndAlso SummaryEP = 0) Then
            ' A conflict means the summary column that matches the recommended promotion (1 for SP
            ' through 5 for EP) holds an explicit 0.
            LogMsg(ldStrLogType, "Failed", "", "", "Summary line conflict with promotion recommendation")
        End If


        ' Blank entries (-1) are clamped to 0 so they add nothing. For example, SP 2, Prog 3, Prom
        ' 1, MP 1 and EP 1 gives a total of 8.
        Dim total As Integer = Math.Max(SummarySP, 0) + Math.Max(SummaryProg, 0) + Math.Max(SummaryProm, 0) + Math.Max(SummaryMP, 0) + Math.Max(SummaryEP, 0)
        ' With fewer than 3 entries, only one case fails: a total of 2 that is entirely early
        ' promotions (EP = 2). Totals of 0 or 1 always pass, and no grade check runs.
        If total < 3 Then
            If total = 2 AndAlso SummaryEP > 1 Then
                failMessage = "Not within NPC guidelines"
            End If
            GoTo RET_CheckSummary
        End If
        ' Early promotions may not exceed 20% of the total, rounded up. For a total of 8, 1.6
        ' rounds up to 2, so EP = 3 fails.
        If SummaryEP > Math.Ceiling(total * 0.2R) Then
            failMessage = "Not within NPC guidelines For Early Promotion"
            GoTo RET_CheckSummary
        End If

        ' **************************************************************************
        ' Determine specific lines
        ' **************************************************************************
        If Not IsDBNull(rs("RATE")) AndAlso Len(Trim(rs("RATE"))) > 0 Then
            ' The trimmed result of RateToPayGrade picks the cap on MP plus EP. The first group
            ' has no cap.
            Select Case Trim(RateToPayGrade(rs("RATE")))
                Case "E1", "E2", "E3", "E4", "O1", "O2", "W1", "W2"
                    '
                    ' pass
                    '
                Case "E5", "E6", "O3"
                    ' Cap of 60% rounded up. For a total of 8, 4.8 becomes 5, so MP plus EP may be
                    ' at most 5.
                    If Math.Max(SummaryMP, 0) + Math.Max(SummaryEP, 0) > Math.Ceiling(total * 0.6R) Then
                        failMessage = "Not within NPC guidelines For Must and Early Promotion"
                    End If
                Case "O5", "O6"
                    ' Cap of 40% rounded up. For a total of 8, 3.2 becomes 4.
                    If Math.Max(SummaryMP, 0) + Math.Max(SummaryEP, 0) > Math.Ceiling(total * 0.4R) Then
                        failMessage = "Not within NPC guidelines For Must and Early Promotion"
                    End If
                Case Else
                    ' Any other grade result gets a 50% cap. For a total of 8 that is 4.
                    If Math.Max(SummaryMP, 0) + Math.Max(SummaryEP, 0) > Math.Ceiling(total * 0.5R) Then
                        failMessage = "Not within NPC guidelines For Must and Early Promotion"
                    End If
            End Select
        Else
            ' A blank RATE gets the same 50% cap as an unlisted grade.
            If Math.Max(SummaryMP, 0) + Math.Max(SummaryEP, 0) > Math.Ceiling(total * 0.5R) Then
                failMessage = "Not within NPC guidelines For Must and Early Promotion"
            End If
        End If

RET_CheckSummary:
        ' Nothing here means every rule reached has passed.
        If failMessage IsNot Nothing Then LogMsg(ldStrLogType, "Failed", "", "", failMessage)
    End Sub

    ''' <summary>
    ''' Logs under "47". The two checks are independent: a missing mark is excused for NOB, but
    ''' setting both marks fails even for NOB.
    ''' </summary>
    Public Sub ReportCheckRetention(ByVal nob As Boolean, ByVal retentionYes As Boolean, ByVal retentionNo As Boolean)
        ' Requires at least one of the two retention marks when the report is not NOB.
        If Not nob AndAlso ((Not retentionYes) AndAlso (Not retentionNo)) Then LogMsg("47", "Failed", "", "", "Not marked")
        If retentionYes AndAlso retentionNo Then LogMsg("47", "Failed", "", "", "Both Retention affirmations are Set")
    End Sub

    ''' <summary>
    ''' Chief reports log under "51" and check five address fields separately, one message per blank
    ''' field. Eval ("48") and all other types ("44") check only RSAddress.
    ''' </summary>
    Public Sub ReportCheckRSAddress(ByVal rpttype As String, ByVal rs As OleDbDataReader)
        Dim ldStrLogType As String
        Select Case rpttype
            Case "Eval"
                ldStrLogType = "48"
            Case "Chief"
                ldStrLogType = "51"
            Case Else
                ldStrLogType = "44"
        End Select
        If rpttype = "Chief" Then
            If IsDBNull(rs("RSAddress")) OrElse Not Len(Trim(rs("RSAddress"))) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Address Not marked")
            If IsDBNull(rs("RSCity")) OrElse Not Len(Trim(rs("RSCity"))) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "City Not marked")
            If IsDBNull(rs("RSState")) OrElse Not Len(Trim(rs("RSState"))) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "State Not marked")
            If IsDBNull(rs("RSZipCd")) OrElse Not Len(Trim(rs("RSZipCd"))) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Zip Not marked")
            If IsDBNull(rs("RSPhone")) OrElse Not Len(Trim(rs("RSPhone"))) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Phone Not marked")
        Else
            If IsDBNull(rs("RSAddress")) OrElse Not Len(Trim(rs("RSAddress"))) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Not marked")
        End If
    End Sub

    ''' <summary>
    ''' Only "FitRep" logs under "47". Every other type, "Chief" included, logs under "52". Chief
    ''' reports hold the reporting senior in separate columns, while all other types parse a single
    ''' RSInfo text.
    ''' </summary>
    Public Sub ReportCheckRrsInfo(ByVal rptType As String, ByVal rs As OleDbDataReader)
        Dim datatoVerify As String
        Dim ldStrLogType As String = If(rptType = "FitRep", "47", "52")
        If rptType = "Chief" Then
            ' **************************************************************************
            ' Concurrent
            ' **************************************************************************
            If Not CType(rs("Concurrent"), Boolean) Then
                ' On a non-concurrent Chief report, any non-blank reporting-senior column produces
                ' a single combined failure, and the field checks below are skipped.
                If (Not IsDBNull(rs("RRSLastName")) AndAlso Len(Trim(rs("RRSLastName"))) > 0) OrElse
                        (Not IsDBNull(rs("RRSFI")) AndAlso Len(Trim(rs("RRSFI"))) > 0) OrElse
                        (Not IsDBNull(rs("RRSMI")) AndAlso Len(Trim(rs("RRSMI"))) > 0) OrElse
                        (Not IsDBNull(rs("RRSGrade")) AndAlso Len(Trim(rs("RRSGrade"))) > 0) OrElse
                        (Not IsDBNull(rs("RRSCommand")) AndAlso Len(Trim(rs("RRSCommand"))) > 0) OrElse
                        (Not IsDBNull(rs("RRSUIC")) AndAlso Len(Trim(rs("RRSUIC"))) > 0) Then LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior Info Must be blank on a non-concurrent report")
                GoTo RET_CheckRrsInfo
            End If
            ' With rptType "Chief", the helper allows only uppercase letters, digits and spaces. A
            ' blank column comes back as "Not marked", giving messages like "Reporting Senior Last
            ' Name Not marked".
            datatoVerify = ItContainsSpecialCharacters(rptType, rs("RRSLastName"))
            If datatoVerify IsNot Nothing AndAlso Len(datatoVerify) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior Last Name " & datatoVerify)
            datatoVerify = ItContainsSpecialCharacters(rptType, rs("RRSFI"))
            If datatoVerify IsNot Nothing AndAlso Len(datatoVerify) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior First Initial " & datatoVerify)
            datatoVerify = ItContainsSpecialCharacters(rptType, rs("RRSMI"))
            If datatoVerify IsNot Nothing AndAlso Len(datatoVerify) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior Middle Initial " & datatoVerify)
            datatoVerify = ItContainsSpecialCharacters(rptType, rs("RRSGrade"))
            If datatoVerify IsNot Nothing AndAlso Len(datatoVerify) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior Grade " & datatoVerify)
            datatoVerify = ItContainsSpecialCharacters(rptType, rs("RRSCommand"))
            If datatoVerify IsNot Nothing AndAlso Len(datatoVerify) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior Command " & datatoVerify)
            datatoVerify = ItContainsSpecialCharacters(rptType, rs("RRSUIC"))
            If datatoVerify IsNot Nothing AndAlso Len(datatoVerify) > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior UIC " & datatoVerify)
        Else
            ' For non-Chief types, the helper also allows commas in RSInfo, because the line is
            ' comma-separated.
            datatoVerify = ItContainsSpecialCharacters(rptType, rs("RSInfo"))
            If Not CType(rs("Concurrent"), Boolean) Then
                ' Only a blank RSInfo gets the helper's "Not marked" result. Both a valid
                ' non-blank value (Nothing) and one with illegal characters therefore fail here.
                If datatoVerify IsNot "Not marked" Then LogMsg(ldStrLogType, "Failed", "", "", "Must be blank on a non-concurrent report")
                GoTo RET_CheckRrsInfo
            End If
            ' **************************************************************************
            ' Concurrent
            ' - should be "LN, FI MI, GRADE, COMMAND, UIC(5)"
            ' **************************************************************************
            If CType(rs("Concurrent"), Boolean) AndAlso Len(datatoVerify) > 0 Then
                LogMsg(ldStrLogType, "Failed", "", "", "Reporting Senior Info " & datatoVerify)
                GoTo RET_CheckRrsInfo
            End If
            datatoVerify = rs("RSInfo")
            ' Line breaks become spaces, so a multi-line entry parses like one line.
            datatoVerify = Replace(datatoVerify, vbCrLf, " ")
            ' **************************************************************************
            ' Check last name
            ' **************************************************************************
            If InStr(datatoVerify, ",") = 0 Then
                LogMsg(ldStrLogType, "Failed", "", "", "Requires a comma following the last name")
                GoTo RET_CheckRrsInfo
            End If
            ' Everything before the first comma is the last name. For "SMITH, J A, CDR, USS SHIP,
            ' 12345" it is "SMITH".
            Dim lastName As String = Mid(datatoVerify, 1, InStr(datatoVerify, ",") - 1)
            If InStr(lastName, " ") > 0 Then LogMsg(ldStrLogType, "Failed", "", "", "Last name contains a space")
            '
            ' Check fname and mname
            '
            If InStr(datatoVerify, ", ") = 0 Then LogMsg(ldStrLogType, "Failed", "", "", "A space is required following the comma")
            ' The text after the first comma, with leading spaces removed. In the example this is
            ' "J A, CDR, USS SHIP, 12345".
            Dim remainder As String = LTrim(Mid(datatoVerify, InStr(datatoVerify, ",") + 1))
            If InStr(remainder, " ") = 0 Then
                ' With no space left, the remainder is treated as a lone initial. "SMITH,J"
                ' passes, "SMITH,JA" fails, and neither goes on to the grade, command or UIC
                ' checks.
                If Len(remainder) > 1 Then LogMsg(ldStrLogType, "Failed", "", "", "Only the initial of the first and middle name is allowed")
            Else
                If InStr(remainder, ",") = 0 Then
                    LogMsg(ldStrLogType, "Failed", "", "", "Regulart Reporting Senior name must be followed by a comma and the rate/grade")
                Else
                    ' The trailing space guarantees the InStr below finds a space. In the example,
                    ' fname is "J A ".
                    Dim fname As String = Mid(remainder, 1, InStr(remainder, ",") - 1) & " "
                    ' The first word must be one character: "J" passes and "JOHN" fails.
                    If (Len(Mid(fname, 1, InStr(fname, " ") - 1))) > 1 Then LogMsg(ldStrLogType, "Failed", "", "", "Only the initial of the first and middle name is allowed")
                    fname = Trim(Mid(fname, InStr(fname, " ") + 1))
                    ' Whatever follows the first word, trimmed, must be at most one character. "A"
                    ' passes, while "A B" or "AB" fails.
                    If Len(fname) > 1 Then LogMsg(ldStrLogType, "Failed", "", "", "Only the initial of the first and middle name is allowed")
                    ' **************************************************************************
                    ' Checks grade
                    ' **************************************************************************
                    remainder = Mid(remainder, InStr(remainder, ","))
                    If InStr(remainder, ", ") = 0 Then
                        LogMsg(ldStrLogType, "Failed", "", "", "A space must follow the comma preceding the rate/grade")
                    Else
                        ' Drops the comma and the character after it. In the example this leaves
                        ' "CDR, USS SHIP, 12345". The grade's content is not checked, only that it
                        ' exists.
                        remainder = Mid(remainder, InStr(remainder, ",") + 2)
                        If Len(remainder) = 0 Then
                            LogMsg(ldStrLogType, "Failed", "", "", "Must supply the reporting senior's rate/grade")
                        Else
                            If InStr(remainder, ",") = 0 Then
                                LogMsg(ldStrLogType, "Failed", "", "", "Regular Reporting Senior rate/grade must be followed by a comma and the command of the reporting senior")
                            Else
                                If InStr(remainder, ", ") = 0 Then
                                    LogMsg(ldStrLogType, "Failed", "", "", "A space must follow the comma preceding the reporting senior rate/grade")
                                Else
                                    ' **************************************************************************
                                    ' Command
                                    ' **************************************************************************
                                    remainder = Mid(remainder, InStr(remainder, ",") + 2)
                                    If InStr(remainder, ",") = 0 Then
                                        LogMsg(ldStrLogType, "Failed", "", "", "Regular Reporting Senior command must be followed by a comma and the UIC of the reporting senior")
                                    Else
                                        If InStr(remainder, ", ") = 0 Then
                                            LogMsg(ldStrLogType, "Failed", "", "", "A space must follow the comma preceding the reporting senior command")
                                        Else
                                            ' **************************************************************************
                                            ' UIC
                                            ' **************************************************************************
                                            remainder = Mid(remainder, InStr(remainder, ",") + 2)
                                            ' A UIC of up to five characters passes. "12345 X"
                                            ' fails.
                                            If (Len(remainder) > 5) Then LogMsg(ldStrLogType, "Failed", "", "", "Only the reporting senior UIC may follow the comma preceding the reporting senior command")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
RET_CheckRrsInfo:
    End Sub

    ''' <summary>
    ''' Returns "Not marked" for a blank value, Nothing when every character is legal, or a message
    ''' listing the illegal characters in order, repeats included. For example, "Ab-" under "FitRep"
    ''' yields "Contains illegal characters: 'b', '-'".
    ''' </summary>
    Private Function ItContainsSpecialCharacters(ByVal rpttype As String, ByVal valueCheckStr As Object) As String
        If IsDBNull(valueCheckStr) OrElse Len(Trim(valueCheckStr)) = 0 Then
            Return "Not marked"
        End If
        ' Line breaks become spaces, which are legal, so multi-line values are not flagged for
        ' them.
        valueCheckStr = Replace(valueCheckStr, vbCrLf, " ")
        ' For "Chief", this stays Nothing, which adds nothing to the allowed set when concatenated
        ' below.
        Dim LegalCharacters As String = Nothing
        Select Case rpttype
            Case "Chief"
            Case "ChiefCounseler"
                LegalCharacters = "()"
            Case "Counseler"
                LegalCharacters = "(),"
            Case Else
                LegalCharacters = ","
        End Select
        Dim fragment As New System.Text.StringBuilder("")
        For i As Integer = 1 To Len(valueCheckStr)
            ' Only uppercase letters count as legal, so lowercase letters are reported as illegal.
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789 " & LegalCharacters, Mid(valueCheckStr, i, 1)) = 0 Then
                If fragment.Length > 0 Then fragment.Append(", ")
                fragment.Append("'" & Mid(valueCheckStr, i, 1) & "'")
            End If
        Next i
        If fragment.Length > 0 Then
            Return "Contains illegal characters: " & fragment.ToString()
        End If
        Return Nothing
    End Function

End Module
