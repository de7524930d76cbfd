' Checks the counselor, trait and career-recommendation fields of one report row and logs each
' failure through LogMsg with a field number and a message. ReportCheckCounseler builds a single
' counselor string, then picks a rule set from the OpsCdr flag, the STUDENT billet subcategory or
' the Concurrent and Regular flags. Each rule set is keyed on DateCounseled being a date, "NOT
' PERF", "NOT REQ" or blank. When a counselor name goes with a date, it hands off to
' Validate_Name_When_a_Date for format checks. ReportCheckTraits and ReportCheckCareerRecommend
' are independent, and each reader must already be positioned on a row.
Imports System.Data.OleDb

Partial Module ValidationModule


    '*****************************************************************************************
    '*  Subroutine: ReportCheckCounseler                                                   *
    '*  Purpose:    Validates the counseler name                                            *
    '*  Called from:  ValidateIndividualReport.                                            *
    '*****************************************************************************************                           .
    Public Sub ReportCheckCounseler(ByVal rptType As String, ByVal rs As OleDbDataReader)

        ' Stays Nothing when the non-Chief field is null or blank; Trim of Nothing gives an empty
        ' string, so the Len tests below treat that as no entry.
        Dim Counseler As String = Nothing

        If rptType = "Chief" Then
            ' Chief reports keep the counselor in separate first-initial, middle-initial and
            ' last-name columns, which are joined here so one string can be tested for presence.
            Counseler = CombineNameFields(rs!CounselerFI, rs!CounselerMI, rs!CounselerLN, Nothing)
        Else
            If Not IsDBNull(rs!Counseler) AndAlso Len(Trim(rs!Counseler)) > 0 Then
                Counseler = Trim(rs!Counseler)
            End If
        End If

        ' On an OPSCDR report the name must be blank, and the sub returns at once, so
        ' DateCounseled is never examined.
        If rs!OpsCdr Then
            If Len(Trim(Counseler)) > 0 Then
                Call LogMsg("31", "Failed", "", "", "Must be blank on OPSCDR report")
            End If
            Exit Sub
        End If
        ' The STUDENT comparison uses the untrimmed value, so a padded value such as "STUDENT "
        ' falls through to the other branches.
        If Not IsDBNull(rs!BilletSubcat) AndAlso Len(Trim(rs!BilletSubcat)) > 0 AndAlso rs!BilletSubcat = "STUDENT" Then
            If Len(Trim(Counseler)) = 0 Then
                ' With no name, only a value that passes IsMilitaryDate is treated as a date here;
                ' "NOT REQ", blank or non-date text log nothing, while "NOT PERF" asks for an
                ' explanation.
                If Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso IsMilitaryDate(rs!DateCounseled) AndAlso rs!DateCounseled <> "NOT PERF" AndAlso rs!DateCounseled <> "NOT REQ" Then
                    Call LogMsg("31", "Failed", "", "", "Must contain a value on Student reports")
                ElseIf Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled = "NOT PERF" Then
                    Call LogMsg("31", "Failed", "", "", "Must contain an explanation on Student reports")
                End If

            Else '  entry in counseler field    
                ' With a name present, "NOT REQ" conflicts, "NOT PERF" is accepted, and any other
                ' non-blank text is treated as a date without an IsMilitaryDate test.
                If Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled = "NOT REQ" Then
                    Call LogMsg("31", "Failed", "", "", "Must be blank when Block 30 is 'NOT REQ'")
                ElseIf Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled <> "NOT PERF" AndAlso rs!DateCounseled <> "NOT REQ" Then
                    Validate_Name_When_a_Date(rptType, rs)
                End If
            End If
        Else
            ' Both flags must be true; the rules match the student branch, except that any
            ' non-blank value other than the two keywords counts as a date.
            If rs!Concurrent AndAlso rs!Regular Then
                If Len(Trim(Counseler)) = 0 Then
                    If Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled <> "NOT PERF" AndAlso rs!DateCounseled <> "NOT REQ" Then
                        Call LogMsg("31", "Failed", "", "", "Must contain a value on Concurrent/Regular reports")
                    ElseIf Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled = "NOT PERF" Then
                        Call LogMsg("31", "Failed", "", "", "Must contain an explanation on Concurrent/Regular reports")
                    End If
                Else
                    If Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled = "NOT REQ" Then
                        Call LogMsg("31", "Failed", "", "", "Must be blank when Block 30 is 'NOT REQ'")
                    ElseIf Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled <> "NOT PERF" AndAlso rs!DateCounseled <> "NOT REQ" Then
                        Validate_Name_When_a_Date(rptType, rs)
                    End If
                End If
            Else
                ' For all other reports, a name must go with a date; a name with "NOT PERF" passes
                ' silently, while "NOT REQ" or a blank Block 30 fails.
                If Len(Trim(Counseler)) > 0 Then
                    If Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled <> "NOT PERF" AndAlso rs!DateCounseled <> "NOT REQ" Then
                        Validate_Name_When_a_Date(rptType, rs)
                    ElseIf Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled = "NOT REQ" Then
                        Call LogMsg("31", "Failed", "", "", "Must be blank when Block 30 is 'NOT REQ'")
                    ElseIf IsDBNull(rs!DateCounseled) OrElse Len(Trim(rs!DateCounseled)) = 0 Then
                        Call LogMsg("31", "Failed", "", "", "Must be blank when Block 30 is blank")
                    End If
                Else
                    ' With no name, a date logs "Not marked", "NOT PERF" asks for an explanation,
                    ' and "NOT REQ" or blank passes.
                    If Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled = "NOT PERF" Then
                        Call LogMsg("31", "Failed", "", "", "Must be an explanation when Block 30 is 'NOT PERF'")
                    ElseIf Not IsDBNull(rs!DateCounseled) AndAlso Len(Trim(rs!DateCounseled)) > 0 AndAlso rs!DateCounseled <> "NOT PERF" AndAlso rs!DateCounseled <> "NOT REQ" Then
                        Call LogMsg("31", "Failed", "", "", "Not marked")
                    End If
                End If
            End If
        End If
    End Sub         ' ReportCheckCounseler

    '*****************************************************************************************
    '*  Subroutine: Validate_Name_When_a_Date                                                *
    '*  Purpose:    Called from ReportCheckCounseler when block 30 is a date                 *
    '*  Called from:  ReportCheckCounseler                                                            *
    '*****************************************************************************************                           .
    Private Sub Validate_Name_When_a_Date(ByVal rptType As String, ByVal rs As OleDbDataReader)

        ' Holds the text returned by ItContainsSpecialCharacters; any non-empty return is treated
        ' as a failure and appended to the part's label.
        Dim Rtn As String

        ' Each of the three Chief name parts is checked independently, so one report can log up to
        ' three messages. For each part, a special-character failure takes precedence over the
        ' blank and length checks.
        If rptType = "Chief" Then
            Rtn = ItContainsSpecialCharacters("ChiefCounseler", rs!CounselerLN)
            If Not Rtn Is Nothing AndAlso Len(Rtn) > 0 Then
                Call LogMsg("31", "Failed", "", "", "Counseler Last Name " & Rtn)
            ElseIf IsDBNull(rs!CounselerLN) OrElse Len(Trim(rs!CounselerLN)) = 0 Then
                Call LogMsg("31", "Failed", "", "", "Last Name Must contain a value when Block 30 is a Date")
            End If

            Rtn = ItContainsSpecialCharacters("ChiefCounseler", rs!CounselerFI)
            If Not Rtn Is Nothing AndAlso Len(Rtn) > 0 Then
                Call LogMsg("31", "Failed", "", "", "Counseler First Initial " & Rtn)
            ElseIf IsDBNull(rs!CounselerFI) OrElse Len(CStr(rs!CounselerFI)) = 0 Then
                Call LogMsg("31", "Failed", "", "", "First Init Must contain a value when Block 30 is a Date")
            ElseIf Not IsDBNull(rs!CounselerFI) AndAlso Len(CStr(rs!CounselerFI)) > 1 Then
                Call LogMsg("31", "Failed", "", "", "Only the initial of the first and middle name is allowed")
            End If

            Rtn = ItContainsSpecialCharacters("ChiefCounseler", rs!CounselerMI)
            If Not Rtn Is Nothing AndAlso Len(Rtn) > 0 Then
                Call LogMsg("31", "Failed", "", "", "Counseler Middle Initial " & Rtn)
            ElseIf IsDBNull(rs!CounselerMI) OrElse Len(Trim(rs!CounselerMI)) = 0 Then
                Call LogMsg("31", "Failed", "", "", "Middle Init must contain a value when Block 30 is a Date")
            ElseIf Not IsDBNull(rs!CounselerMI) AndAlso Len(Trim(rs!CounselerMI)) > 1 AndAlso rs!CounselerMI <> "NMN" Then
                Call LogMsg("31", "Failed", "", "", "Only the initial of the first and middle name is allowed")
            End If

        Else

            ' Non-Chief reports hold the whole name in one field, expected as "LAST, F M"; a
            ' special-character failure ends the checks, so no comma or initial messages follow
            ' it.
            Rtn = ItContainsSpecialCharacters("Counseler", rs!Counseler)
            If Not Rtn Is Nothing AndAlso Len(Rtn) > 0 Then
                Call LogMsg("31", "Failed", "", "", "Counseler " & Rtn)
                Exit Sub
            End If

            If InStr(rs!Counseler, ",") = 0 Then
                Call LogMsg("31", "Failed", "", "", "Requires a comma following the last name")
            Else

                Dim Counseler As String
                ' The last name is everything before the first comma. Example: "SMITH, J K" gives
                ' "SMITH" with no space, then the remainder "J K", whose first token "J" has
                ' length 1, so nothing is logged.
                Counseler = Mid(rs!Counseler, 1, InStr(rs!Counseler, ",") - 1)
                If InStr(Counseler, " ") > 0 Then Call LogMsg("31", "Failed", "", "", "Last name contains a space")

                If InStr(rs!Counseler, ", ") = 0 Then
                    Call LogMsg("31", "Failed", "", "", "A space is required following the comma")
                    ' Without ", " the remainder starts straight after the comma. Example:
                    ' "SMITH,JOHN" logs the missing space, then yields "JOHN", which has no space
                    ' and a length of 4, so the initial rule also fails.
                    Counseler = Mid(rs!Counseler, InStr(rs!Counseler, ",") + 1)
                Else
                    Counseler = Mid(rs!Counseler, InStr(rs!Counseler, ", ") + 2)
                End If
                ' When the remainder contains a space, only the token before the first space is
                ' length-checked, so "SMITH, J KARL" passes.
                If InStr(Counseler, " ") = 0 Then
                    If Len(Counseler) > 1 Then
                        Call LogMsg("31", "Failed", "", "", "Only the initial of the first and middle name is allowed")
                    End If
                Else
                    If Len(Mid(Counseler, 1, InStr(Counseler, " ") - 1)) > 1 Then
                        Call LogMsg("31", "Failed", "", "", "Only the initial of the first and middle name is allowed")
                    End If
                End If
            End If
        End If
    End Sub         ' Validate_Name_When_a_Date

    '*****************************************************************************************
    '*  Subroutine: ReportCheckTraits                                                      *
    '*  Purpose:    identifies missing traits on and traits present on NOB reports          *
    '*  Called from:  ValidateIndividualReport.                                            *
    '*****************************************************************************************
    Public Sub ReportCheckTraits(ByVal rptType As String, ByVal rs As OleDbDataReader)

        ' rptType is one of: Eval, FitRep, Chief


        Dim ProfValue, QualValue, EOValue, MILValue, PAValue, TeamValue, LeadValue
        ' The type is trimmed for this selection, whereas the counselor checks compare rptType
        ' untrimmed.
        Select Case Trim(rptType)

            Case "Eval"
                ' A null trait becomes -1; the NOB test below expects 0, so -1 serves as the
                ' marker for an empty column.
                ProfValue = If(IsDBNull(rs!PROF), -1, rs!PROF)
                QualValue = If(IsDBNull(rs!QUAL), -1, rs!QUAL)
                EOValue = If(IsDBNull(rs!EO), -1, rs!EO)
                MILValue = If(IsDBNull(rs!MIL), -1, rs!MIL)
                PAValue = If(IsDBNull(rs!PA), -1, rs!PA)
                TeamValue = If(IsDBNull(rs!TEAM), -1, rs!TEAM)
                LeadValue = If(IsDBNull(rs!LEAD), -1, rs!LEAD)

            ' The seven slots are positional rather than named by trait: slot one always logs
            ' field 33 and slot seven field 39. For FitRep, PROF, EO, MIL, TEAM, MIS, LEAD and TAC
            ' map to 33 through 39 in that order.
            Case "FitRep"
                ProfValue = If(IsDBNull(rs!PROF), -1, rs!PROF)
                QualValue = If(IsDBNull(rs!EO), -1, rs!EO)
                EOValue = If(IsDBNull(rs!MIL), -1, rs!MIL)
                MILValue = If(IsDBNull(rs!TEAM), -1, rs!TEAM)
                PAValue = If(IsDBNull(rs!MIS), -1, rs!MIS)
                TeamValue = If(IsDBNull(rs!LEAD), -1, rs!LEAD)
                LeadValue = If(IsDBNull(rs!TAC), -1, rs!TAC)

            Case "Chief"
                ProfValue = If(IsDBNull(rs!LEAD), -1, rs!LEAD)
                QualValue = If(IsDBNull(rs!TAC), -1, rs!TAC)
                EOValue = If(IsDBNull(rs!PROF), -1, rs!PROF)
                MILValue = If(IsDBNull(rs!MIS), -1, rs!MIS)
                PAValue = If(IsDBNull(rs!EO), -1, rs!EO)
                TeamValue = If(IsDBNull(rs!TEAM), -1, rs!TEAM)
                LeadValue = If(IsDBNull(rs!MIL), -1, rs!MIL)

            ' An unrecognised type is logged under field "00", and no trait is checked.
            Case Else
                Call LogMsg("00", "Failed", "", "", "Can't determine report type")
                Exit Sub
        End Select

        ' On a NOB report, any value other than 0 fails, including a null (-1). Otherwise only a
        ' null fails, so 0 is accepted as a mark.
        If rs!NOB Then
            If CInt(ProfValue) <> 0 Then Call LogMsg("33", "Failed", "", "", "Trait must be NOB for NOB report")
            If CInt(QualValue) <> 0 Then Call LogMsg("34", "Failed", "", "", "Trait must be NOB for NOB report")
            If CInt(EOValue) <> 0 Then Call LogMsg("35", "Failed", "", "", "Trait must be NOB for NOB report")
            If CInt(MILValue) <> 0 Then Call LogMsg("36", "Failed", "", "", "Trait must be NOB for NOB report")
            If CInt(PAValue) <> 0 Then Call LogMsg("37", "Failed", "", "", "Trait must be NOB for NOB report")
            If CInt(TeamValue) <> 0 Then Call LogMsg("38", "Failed", "", "", "Trait must be NOB for NOB report")
            If CInt(LeadValue) <> 0 Then Call LogMsg("39", "Failed", "", "", "Trait must be NOB for NOB report")
        Else
            If CInt(ProfValue) = -1 Then Call LogMsg("33", "Failed", "", "", "Must have a grade or marked as NOB")
            If CInt(QualValue) = -1 Then Call LogMsg("34", "Failed", "", "", "Must have a grade or marked as NOB")
            If CInt(EOValue) = -1 Then Call LogMsg("35", "Failed", "", "", "Must have a grade or marked as NOB")
            If CInt(MILValue) = -1 Then Call LogMsg("36", "Failed", "", "", "Must have a grade or marked as NOB")
            If CInt(PAValue) = -1 Then Call LogMsg("37", "Failed", "", "", "Must have a grade or marked as NOB")
            If CInt(TeamValue) = -1 Then Call LogMsg("38", "Failed", "", "", "Must have a grade or marked as NOB")
            If CInt(LeadValue) = -1 Then Call LogMsg("39", "Failed", "", "", "Must have a grade or marked as NOB")
        End If
    End Sub         ' ReportCheckTraits


    ''' <summary>
    ''' The values are passed as Object so that DBNull can be tested; NOB is used directly as a
    ''' Boolean condition.
    ''' </summary>
    Public Sub ReportCheckCareerRecommend(ByVal NOB As Object, ByVal RECA As Object, ByVal RECB As Object, ByVal rpttype As String)

        ' test rules:
        '   if NOB then both career recommendations must not be marked
        '   otherwise RECA is required (i.e., must be marked) 
        '   and the first recommendation must be marked before a second recommendation can be marked.
        '   (RECB must be blank if RECA is blank)

        Dim Msg As String = Nothing

        ' Branch order means each call yields at most one message. RECB without RECA is caught
        ' before the generic "Not marked", so that case logs the specific message only.
        If NOB Then
            If (Not IsDBNull(RECA) AndAlso Len(Trim(RECA)) > 0) OrElse
            (Not IsDBNull(RECB) AndAlso Len(Trim(RECB)) > 0) Then
                Msg = "Cannot list career recommendations on NOB report"
            End If
        ElseIf (IsDBNull(RECA) OrElse Len(Trim(RECA)) = 0) AndAlso
            Not IsDBNull(RECB) AndAlso Len(Trim(RECB)) > 0 Then
            ' Chief reports word this message by the block number of the first recommendation.
            If rpttype = "Chief" Then
                Msg = "Marked when block 46 is not marked"
            Else
                Msg = "Secondary Recommedation Marked when Primary is not marked"
            End If
        ElseIf IsDBNull(RECA) OrElse Len(Trim(RECA)) = 0 Then
            Msg = "Not marked"
        End If

        ' The field number depends on the report type: Eval logs "41", Chief "46-47", and every
        ' other type, FitRep included, logs "40".
        If Not Msg Is Nothing Then
            Dim FldNum As String
            Select Case rpttype
                Case "Eval"
                    FldNum = "41"
                Case "Chief"
                    FldNum = "46-47"
                Case Else
                    FldNum = "40"
            End Select
            Call LogMsg(FldNum, "Failed", "", "", Msg)
        End If
    End Sub         ' ReportCheckCareerRecommend

End Module
