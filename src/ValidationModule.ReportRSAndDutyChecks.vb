' Validates the reporting-senior fields and duty entries of a report record, logging each failure
' through LogMsg with a numeric check code from "23" to "30" and the status "Failed".
' ReportCheckRSGrade reads grade and designator from an open OleDbDataReader row and checks them
' together. The rest check one value passed in, except ReportCheckDateCounseled, which reads
' several columns of the row. The subs share no state, so callers may run them in any order. Only
' ReportCheckRSGrade fills the SSN and name arguments of LogMsg; the others pass empty strings.
Imports System.Data.OleDb
Imports System.Text
Imports System.Text.RegularExpressions

Partial Module ValidationModule

    '====================================================================================================
    '   Validate the primary RS records
    '====================================================================================================

    Public Sub ReportCheckRSGrade(ByVal theValtype As String, ByVal rs As OleDbDataReader)

        Dim theStr As New StringBuilder("")
        Dim tempSsn As Object
        Dim tempName As Object
        Dim idx As Integer
        Dim lenstr As Integer
        Dim theChar As String
        Dim lenrsd As Integer

        ' With theValtype "Report", the SSN and name go to LogMsg blank; any other value takes
        ' them from the current row.
        If theValtype = "Report" Then
            tempSsn = ""
        Else
            tempSsn = rs!ssn
        End If

        tempName = ""
        If theValtype <> "Report" Then
            ' Chief reports build the name from its separate columns; all others use the FullName
            ' column as stored.
            If Not IsDBNull(rs!ReportType) AndAlso CStr(rs!ReportType) = "Chief" Then
                tempName = CombineNameFields(rs!FirstName, rs!MI, rs!LastName, rs!Suffix)
            Else
                tempName = rs!FullName
            End If
        End If

        ' A null or whitespace-only grade logs code 23 and skips every other grade and designator
        ' check below.
        If IsDBNull(rs!RSGrade) OrElse Not Len(Trim(rs!RSGrade)) > 0 Then
            Call LogMsg("23", "Failed", tempSsn, tempName, "Not marked")
        Else

            ' The length test trims the grade, but the character loop below walks the untrimmed
            ' value, so surrounding spaces are listed as illegal characters.
            If Len(Trim(rs!RSGrade)) > 5 Then
                Call LogMsg("23", "Failed", tempSsn, tempName, "Grade should not be > 5 Characters")
            Else

                'Check that the grade has only alpha or number characters

                lenstr = Len(CStr(rs!RSGrade))
                For idx = 1 To lenstr
                    theChar = Mid(rs!RSGrade, idx, 1)
                    ' Only uppercase letters and the digits 1 to 5 pass. Each offending character
                    ' is quoted and comma-joined, repeats included: "cw06" lists 'c', 'w', '0',
                    ' '6'. Illegal characters log but do not stop the designator checks.
                    If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ12345", theChar) = 0 Then
                        If theStr.Length > 0 Then
                            theStr.Append(", ")
                        End If
                        theStr.Append("'" & theChar & "'")
                    End If
                Next idx
                If theStr.Length > 0 Then
                    Call LogMsg("23", "Failed", tempSsn, tempName, "Contains illegal characters: " & theStr.ToString)
                End If

                ' The buffer is reset so the designator's list does not repeat the grade's
                ' characters.
                theStr = New StringBuilder("")
                If Not IsDBNull(rs!RSDesig) Then
                    If Len(Trim(rs!RSDesig)) > 0 Then
                        lenrsd = Len(CStr(rs!RSDesig))
                        For idx = 1 To lenrsd
                            theChar = Mid(rs!RSDesig, idx, 1)
                            ' Unlike the grade, the designator also allows 0 and 6 to 9, since a
                            ' designator can be four digits.
                            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", theChar) = 0 Then
                                If theStr.Length > 0 Then
                                    theStr.Append(", ")
                                End If
                                theStr.Append("'" & theChar & "'")
                            End If
                        Next idx
                        If theStr.Length > 0 Then
                            Call LogMsg("24", "Failed", tempSsn, tempName, "Contains illegal characters: " & theStr.ToString)
                        End If
                    End If
                End If

                ' Matching uses the exact untrimmed grade, so a padded grade such as "COL " falls
                ' through to Case Else.
                Select Case CStr(rs!RSGrade)
                    ' These grades require a designator. A listed branch code or LTR passes, USN
                    ' fails, and anything else must be exactly four digits once trimmed: "1110"
                    ' passes, "111" fails. A match running past 100 ms throws
                    ' RegexMatchTimeoutException.
                    Case "GEN", "LGEN", "MGEN", "BGEN", "COL", "LTC", "MAJ", "CPT", "1LT", "2LT", "WO1"
                        If IsDBNull(rs!RSDesig) OrElse Not Len(Trim(rs!RSDesig)) > 0 Then
                            Call LogMsg("24", "Failed", tempSsn, tempName, "Not marked")
                        Else
                            ' The Select compares the untrimmed designator, so " USA" reaches Case
                            ' Else and fails the four-digit test.
                            Select Case CStr(rs!RSDesig)
                                Case "USAF", "USA", "USMC", "USCG", "USPH", "NOAA", "USSF", "LTR"
                                Case "USN"
                                    Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be Officer Designator or LTR")
                                Case Else
                                    If Not Regex.IsMatch(Trim(rs!RSDesig), "^[0-9]{4}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                                        Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be Officer Designator, Branch of Service, or LTR")
                                    End If
                            End Select
                        End If
                    ' Warrant grades follow the same designator rules as the grades above. A
                    ' missing designator logs "Not Marked".
                    Case "CWO5", "CWO4", "CWO3", "CWO2"
                        If Not IsDBNull(rs!RSDesig) AndAlso Len(Trim(rs!RSDesig)) > 0 Then
                            Select Case CStr(rs!RSDesig)
                                Case "USAF", "USA", "USMC", "USCG", "USPH", "NOAA", "USSF", "LTR"
                                Case "USN"
                                    Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be Officer Designator or LTR")
                                Case Else
                                    If Not Regex.IsMatch(Trim(rs!RSDesig), "^[0-9]{4}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                                        Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be Officer Designator, Branch of Service, or LTR")
                                    End If
                            End Select
                        Else
                            Call LogMsg("24", "Failed", tempSsn, tempName, "Not Marked")
                        End If
                    ' For a civilian grade the designator is optional, but if present it must trim
                    ' to exactly LTR.
                    Case "CIV"
                        ' should be marked "LTR"
                        If Not IsDBNull(rs!RSDesig) Then
                            If Len(Trim(rs!RSDesig)) > 0 Then
                                If Trim(rs!RSDesig) <> "LTR" Then
                                    Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be blank or LTR")
                                End If
                            End If
                        End If
                    Case Else
                        ' Any grade starting with GS or SES gets the same optional-LTR rule as
                        ' CIV, for example "GS13".
                        If Mid(rs!RSGrade, 1, 2) = "GS" _
                        OrElse Mid(rs!RSGrade, 1, 3) = "SES" Then
                            ' should be marked "LTR"
                            If Not IsDBNull(rs!RSDesig) Then
                                If Len(Trim(rs!RSDesig)) > 0 Then
                                    If Trim(rs!RSDesig) <> "LTR" Then
                                        Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be blank or LTR")
                                    End If
                                End If
                            End If
                        Else
                            ' Other grades that IsOfficer accepts allow only USCG or LTR as words,
                            ' reject USN, and otherwise need four digits.
                            If IsOfficer(rs!RSGrade) Then
                                ' should be marked "USCG" (new 10-18-2012)
                                ' or should be marked "LTR"
                                If Not IsDBNull(rs!RSDesig) AndAlso Len(Trim(rs!RSDesig)) > 0 Then
                                    Select Case CStr(rs!RSDesig)
                                        Case "USCG", "LTR"
                                        Case "USN"
                                            Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be Officer Designator or LTR")
                                        Case Else
                                            If Not Regex.IsMatch(Trim(rs!RSDesig), "^[0-9]{4}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                                                Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be Officer Designator, Branch of Service, or LTR")
                                            End If
                                    End Select
                                Else
                                    Call LogMsg("24", "Failed", tempSsn, tempName, "Not Marked")
                                End If
                            Else
                                ' The case rests on the second-to-last grade character: "BM1"
                                ' gives "M" and takes the LTR rule, "E5" gives "E" and logs an
                                ' invalid grade. A one-character grade yields "" and always
                                ' reaches Case Else.
                                Select Case If(Len(CStr(rs!RSGrade)) > 1, Mid(rs!RSGrade, Len(CStr(rs!RSGrade)) - 1, 1), "") ' Second-to-last character of Grade
                                    Case "R", "A", "N", "1", "2", "3", "C", "S", "M"
                                        If Not IsDBNull(rs!RSDesig) Then
                                            If Len(Trim(rs!RSDesig)) > 0 Then
                                                If Trim(rs!RSDesig) <> "LTR" Then
                                                    Call LogMsg("24", "Failed", tempSsn, tempName, "DESIG must be blank or LTR")
                                                End If
                                            End If
                                        End If
                                    Case Else
                                        Call LogMsg("23", "Failed", tempSsn, tempName, "Grade is Not valid")
                                End Select
                            End If
                        End If
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' A null or whitespace-only title logs code 25.
    ''' </summary>
    Public Sub ReportCheckRSTitle(ByVal rst As Object)

        If IsDBNull(rst) OrElse Not Len(Trim(rst)) > 0 Then
            Call LogMsg("25", "Failed", "", "", "Not marked")
        End If

    End Sub

    ''' <summary>
    ''' A null or whitespace-only UIC logs code 26.
    ''' </summary>
    Public Sub ReportCheckRSUic(ByVal rsu As Object)

        If IsDBNull(rsu) OrElse Not Len(Trim(rsu)) > 0 Then
            Call LogMsg("26", "Failed", "", "", "Not marked")
        End If

    End Sub

    Public Sub ReportCheckRSSsn(ByVal rsSocSecNmb As Object)

        Dim rsSsn As String

        ' FillSocSecNmb shapes the value to nine characters. Code 27 is logged only when that
        ' result is all zeros.
        rsSsn = FillSocSecNmb(rsSocSecNmb, 9, False)
        If rsSsn = "000000000" Then
            Call LogMsg("27", "Failed", "", "", "Not marked")
        End If

    End Sub

    ''' <summary>
    ''' Null or whitespace-only achievements log code 28.
    ''' </summary>
    Public Sub ReportCheckAchievements(ByVal achievements As Object)

        If IsDBNull(achievements) OrElse Len(Trim(achievements)) = 0 Then
            Call LogMsg("28", "Failed", "", "", "Not marked")
        End If

    End Sub

    ''' <summary>
    ''' A missing primary or duty value, or both, logs a single code 29 message.
    ''' </summary>
    Public Sub ReportCheckPrimaryDuty(ByVal primary As Object, ByVal duty As Object)

        If IsDBNull(primary) OrElse Len(Trim(primary)) = 0 _
        OrElse IsDBNull(duty) OrElse Len(Trim(duty)) = 0 Then
            Call LogMsg("29", "Failed", "", "", "Not marked")
        End If

    End Sub

    ''' <summary>
    ''' Each column is read only on the branch that uses it: OpsCdr only when a date exists,
    ''' Concurrent and Regular only when none does. CBool on a DBNull value there throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub ReportCheckDateCounseled(ByVal rs As OleDbDataReader)

        If Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 Then
            ' On an OPSCDR report any counseling entry fails. Otherwise the untrimmed value must
            ' be NOT PERF, NOT REQ, or a date IsMilitaryDate accepts.
            If CBool(rs!OpsCdr) Then
                Call LogMsg("30", "Failed", "", "", "Must be blank on OPSCDR report")
            ElseIf CStr(rs!DateCounseled) <> "NOT PERF" _
            AndAlso CStr(rs!DateCounseled) <> "NOT REQ" _
            AndAlso Not IsMilitaryDate(rs!DateCounseled) Then
                Call LogMsg("30", "Failed", "", "", "Must be valid value or date formatted 'YYAAADD")
            End If
        ElseIf CBool(rs!Concurrent) AndAlso CBool(rs!Regular) Then
            Call LogMsg("30", "Failed", "", "", "not marked")
        Else
            ' Otherwise the date is still required when BilletSubcat is exactly "STUDENT",
            ' compared untrimmed and case-sensitively.
            If Not IsDBNull(rs!BilletSubcat) _
            AndAlso Len(Trim(rs!BilletSubcat)) > 0 _
            AndAlso CStr(rs!BilletSubcat) = "STUDENT" Then
                Call LogMsg("30", "Failed", "", "", "Must contain a value on Student reports")
            End If
        End If

    End Sub

End Module
