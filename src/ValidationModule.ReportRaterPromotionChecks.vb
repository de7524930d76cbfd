' Validates the rater name, the comment requirement and the promotion recommendation on a report,
' and reports each failure through LogMsg with an item number and a message instead of returning a
' result. ReportCheckRater works only on the rater and senior rater values. The other two methods
' read trait columns from an OleDbDataReader that must already be positioned on a row. Both trait
' methods load the same seven locals from different columns for each report type, so a local's
' name does not say which column it holds, and the EO rules test whichever local was loaded from
' the EO column.
Imports System.Data.OleDb
Imports System.Text

Partial Module ValidationModule

    ''' <summary>
    ''' Checks a rater name in the form "LAST, F M, RATE" and logs every rule it breaks under item
    ''' "42", so one bad name can produce several messages. For example, "SMITH, J K, YN1" gives
    ''' lastname "SMITH", the initials "J" and "K", and the rate/grade "YN1", so nothing is logged.
    ''' </summary>
    Public Sub ReportCheckRater(ByVal theRater As Object, ByVal theSrRater As Object)

        Dim myList As New StringBuilder("")

        ' A null, blank or "NONE AVAILABLE" rater skips every check.
        If (Not IsDBNull(theRater) AndAlso Len(Trim(theRater)) > 0) AndAlso CStr(theRater) <> "NONE AVAILABLE" Then

        Else
            Exit Sub
        End If

        ' A null or blank senior rater also ends the method, so the format checks below run only
        ' when both names are present.
        If Not IsDBNull(theSrRater) AndAlso Len(Trim(theSrRater)) > 0 Then

            ' Exact string comparison, so a difference in case or spacing makes the two names
            ' count as different people.
            If CStr(theRater) = CStr(theSrRater) Then
                LogMsg("42", "Failed", "", "", "Rater and Senior Rater cannot be the same person")
            End If

        Else
            Exit Sub
        End If

        For raterIdx As Integer = 1 To Len(theRater)

            ' Every character outside capital letters, the digits 1 to 3, parentheses, slash,
            ' space and comma is collected once per occurrence. For example, "SMITH-JONES" yields
            ' "'-'".
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ123()/ ,", Mid(theRater, raterIdx, 1)) = 0 Then

                If myList.Length > 0 Then myList.Append(", ")

                myList.Append("'" & Mid(theRater, raterIdx, 1) & "'")

            End If

        Next

        If myList.Length > 0 Then
            LogMsg("42", "Failed", "", "", "Contains illegal characters: " & myList.ToString)
        End If

        If InStr(theRater, ",") = 0 Then

            LogMsg("42", "Failed", "", "", "Requires a comma following the last name")

        Else

            Dim lastname As String

            ' Everything before the first comma counts as the last name.
            lastname = Mid(theRater, 1, InStr(theRater, ",") - 1)

            If InStr(lastname, " ") > 0 Then
                LogMsg("42", "Failed", "", "", "Last name contains a space")
            End If

            If InStr(theRater, ", ") = 0 Then
                LogMsg("42", "Failed", "", "", "A space is required following the comma")
            End If

            Dim fmname As String

            ' The rest after the first comma, with leading spaces removed, holds the initials and
            ' then the rate/grade.
            fmname = LTrim(Mid(theRater, InStr(theRater, ",") + 1))

            ' With no space after the first initial, there is no rate/grade part to split off, so
            ' the length of that single token is checked and the missing rate/grade is reported.
            If InStr(fmname, " ") = 0 Then

                If Len(fmname) > 1 Then
                    LogMsg("42", "Failed", "", "", "Only the initial of the first and middle name is allowed")
                End If

                LogMsg("42", "Failed", "", "", "Rater name must be followed by a comma and the rate/grade of the rater")

            Else

                If InStr(fmname, ",") = 0 Then

                    LogMsg("42", "Failed", "", "", "Rater name must be followed by a comma and the rate/grade of the rater")

                Else

                    Dim firstname As String

                    ' The appended space makes sure the InStr below finds a space, so the Mid
                    ' length is never negative, even when nothing comes before the comma.
                    firstname = Mid(fmname, 1, InStr(fmname, ",") - 1) & " "

                    If Len(Mid(firstname, 1, InStr(firstname, " ") - 1)) > 1 Then
                        LogMsg("42", "Failed", "", "", "Only the initial of the first and middle name is allowed")
                    End If

                    ' What remains after the first initial is the middle part, so any extra middle
                    ' tokens such as "K L" fail the length test.
                    firstname = Trim(Mid(firstname, InStr(firstname, " ") + 1))

                    If Len(firstname) > 1 Then
                        LogMsg("42", "Failed", "", "", "Only the initial of the first and middle name is allowed")
                    End If

                    ' Keeps the text from the comma after the initials onward, for example ",
                    ' YN1".
                    fmname = Mid(fmname, InStr(fmname, ","))

                    If InStr(fmname, ", ") = 0 Then
                        LogMsg("42", "Failed", "", "", "A space must follow the comma preceding the rate/grade")
                    Else

                        ' Skips the comma and the following space, leaving just the rate/grade.
                        fmname = Mid(fmname, InStr(fmname, ",") + 2)

                        If Len(Trim(fmname)) = 0 Then
                            LogMsg("42", "Failed", "", "", "Must supply the Rater's rate/grade")
                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies only when the Comments column is null or blank. On such a row it requires comments
    ''' for any trait graded 1, for three or more traits graded 1 or 2, or for the EO trait graded
    ''' 2, and each rule that matches logs its own message.
    ''' </summary>
    Public Sub ReportCheckComments(ByVal rpttype As String, ByVal rs As OleDbDataReader)

        If Not IsDBNull(rs("Comments")) AndAlso Len(Trim(rs("Comments"))) > 0 Then
            Exit Sub
        End If

        Dim prof As Integer
        Dim mil As Integer
        Dim quals As Integer
        Dim lead As Integer
        Dim eo As Integer
        Dim pa As Integer
        Dim team As Integer

        Select Case Trim(rpttype)

            Case "Eval"

                ' A null grade becomes -1, which falls outside every range tested below, so
                ' ungraded traits never trigger a rule.
                prof = If(IsDBNull(rs("PROF")), -1, CInt(rs("PROF")))
                quals = If(IsDBNull(rs("QUAL")), -1, CInt(rs("QUAL")))
                mil = If(IsDBNull(rs("EO")), -1, CInt(rs("EO")))
                eo = If(IsDBNull(rs("MIL")), -1, CInt(rs("MIL")))
                pa = If(IsDBNull(rs("PA")), -1, CInt(rs("PA")))
                team = If(IsDBNull(rs("TEAM")), -1, CInt(rs("TEAM")))
                lead = If(IsDBNull(rs("LEAD")), -1, CInt(rs("LEAD")))

            Case "FitRep"

                prof = If(IsDBNull(rs("PROF")), -1, CInt(rs("PROF")))
                quals = If(IsDBNull(rs("EO")), -1, CInt(rs("EO")))
                mil = If(IsDBNull(rs("MIL")), -1, CInt(rs("MIL")))
                eo = If(IsDBNull(rs("TEAM")), -1, CInt(rs("TEAM")))
                pa = If(IsDBNull(rs("MIS")), -1, CInt(rs("MIS")))
                team = If(IsDBNull(rs("LEAD")), -1, CInt(rs("LEAD")))
                lead = If(IsDBNull(rs("TAC")), -1, CInt(rs("TAC")))

            Case "Chief"

                prof = If(IsDBNull(rs("LEAD")), -1, CInt(rs("LEAD")))
                quals = If(IsDBNull(rs("TAC")), -1, CInt(rs("TAC")))
                mil = If(IsDBNull(rs("PROF")), -1, CInt(rs("PROF")))
                eo = If(IsDBNull(rs("MIS")), -1, CInt(rs("MIS")))
                pa = If(IsDBNull(rs("EO")), -1, CInt(rs("EO")))
                team = If(IsDBNull(rs("TEAM")), -1, CInt(rs("TEAM")))
                lead = If(IsDBNull(rs("MIL")), -1, CInt(rs("MIL")))

            Case Else

                LogMsg("00", "Failed", "", "", "Can't determine report type")
                Exit Sub

        End Select

        ' Counts traits graded 1 or 2. For example, grades 2, 2, 1 and four 4s give 3, which
        ' exceeds 2 and logs.
        Dim significantProblemCount As Integer = 0

        If prof > 0 AndAlso prof < 3 Then significantProblemCount += 1
        If quals > 0 AndAlso quals < 3 Then significantProblemCount += 1
        If mil > 0 AndAlso mil < 3 Then significantProblemCount += 1
        If eo > 0 AndAlso eo < 3 Then significantProblemCount += 1
        If pa > 0 AndAlso pa < 3 Then significantProblemCount += 1
        If team > 0 AndAlso team < 3 Then significantProblemCount += 1
        If lead > 0 AndAlso lead < 3 Then significantProblemCount += 1

        Dim itemNumber As String

        ' Matches the untrimmed rpttype, so any type that is not exactly "Eval" or "Chief" gets
        ' item "41".
        Select Case rpttype

            Case "Eval"
                itemNumber = "43"
            Case "Chief"
                itemNumber = "40"
            Case Else
                itemNumber = "41"

        End Select

        If (prof = 1 OrElse quals = 1 OrElse mil = 1 OrElse eo = 1 OrElse pa = 1 OrElse team = 1) OrElse lead = 1 Then

            LogMsg(itemNumber, "Failed", "", "", "Comments are required to justify any Performance Trait = 1.0")

        End If

        If significantProblemCount > 2 Then

            LogMsg(itemNumber, "Failed", "", "", "Comments are required to justify any 3 or more traits graded as Progressing")

        End If

        ' Each condition tests the local that this report type loaded from the EO column.
        If (rpttype = "Eval" AndAlso mil = 2) OrElse (rpttype = "Chief" AndAlso pa = 2) OrElse (rpttype = "FitRep" AndAlso quals = 2) Then

            LogMsg(itemNumber, "Failed", "", "", "Comments are required to justify the trait EO graded as Progressing")

        End If


    End Sub

    ''' <summary>
    ''' Checks the PromotionRecom value against the NOB flag and the trait grades. Values 1 and 2
    ''' pass without checks, 0 must have at most three graded traits, and higher values must satisfy
    ''' the trait rules below.
    ''' </summary>
    Public Sub ReportCheckPromotionRecom(ByVal rpttype As String, ByVal rs As OleDbDataReader)

        Dim gradedTraitCount As Integer = 0
        Dim progressingCount As Integer = 0
        Dim prof As Integer
        Dim mil As Integer
        Dim quals As Integer
        Dim lead As Integer
        Dim eo As Integer
        Dim pa As Integer
        Dim team As Integer

        ' A null or blank rate or designator becomes an empty string, which the FitRep
        ' officer-grade check treats as "not supplied".
        Dim rate As String = If(Not IsDBNull(rs("RATE")) AndAlso Len(Trim(rs("RATE"))) <> 0, CStr(rs("RATE")), "")
        Dim desig As String = If(Not IsDBNull(rs("DESIG")) AndAlso Len(Trim(rs("DESIG"))) <> 0, CStr(rs("DESIG")), "")

        Select Case Trim(rpttype)

            Case "Eval"

                prof = If(IsDBNull(rs("PROF")), -1, CInt(rs("PROF")))
                quals = If(IsDBNull(rs("QUAL")), -1, CInt(rs("QUAL")))
                eo = If(IsDBNull(rs("EO")), -1, CInt(rs("EO")))
                mil = If(IsDBNull(rs("MIL")), -1, CInt(rs("MIL")))
                pa = If(IsDBNull(rs("PA")), -1, CInt(rs("PA")))
                team = If(IsDBNull(rs("TEAM")), -1, CInt(rs("TEAM")))
                lead = If(IsDBNull(rs("LEAD")), -1, CInt(rs("LEAD")))

            Case "FitRep"

                prof = If(IsDBNull(rs("PROF")), -1, CInt(rs("PROF")))
                quals = If(IsDBNull(rs("EO")), -1, CInt(rs("EO")))
                eo = If(IsDBNull(rs("MIL")), -1, CInt(rs("MIL")))
                mil = If(IsDBNull(rs("TEAM")), -1, CInt(rs("TEAM")))
                pa = If(IsDBNull(rs("MIS")), -1, CInt(rs("MIS")))
                team = If(IsDBNull(rs("LEAD")), -1, CInt(rs("LEAD")))
                lead = If(IsDBNull(rs("TAC")), -1, CInt(rs("TAC")))

            Case "Chief"

                prof = If(IsDBNull(rs("LEAD")), -1, CInt(rs("LEAD")))
                quals = If(IsDBNull(rs("TAC")), -1, CInt(rs("TAC")))
                eo = If(IsDBNull(rs("PROF")), -1, CInt(rs("PROF")))
                mil = If(IsDBNull(rs("MIS")), -1, CInt(rs("MIS")))
                pa = If(IsDBNull(rs("EO")), -1, CInt(rs("EO")))
                team = If(IsDBNull(rs("TEAM")), -1, CInt(rs("TEAM")))
                lead = If(IsDBNull(rs("MIL")), -1, CInt(rs("MIL")))

            Case Else

                LogMsg("00", "Failed", "", "", "Can't determine report type")
                Exit Sub

        End Select

        ' Counts every graded trait, whatever the grade.
        If prof > 0 Then gradedTraitCount += 1
        If quals > 0 Then gradedTraitCount += 1
        If eo > 0 Then gradedTraitCount += 1
        If mil > 0 Then gradedTraitCount += 1
        If pa > 0 Then gradedTraitCount += 1
        If team > 0 Then gradedTraitCount += 1
        If lead > 0 Then gradedTraitCount += 1

        If prof = 2 Then progressingCount += 1
        If quals = 2 Then progressingCount += 1
        If eo = 2 Then progressingCount += 1
        If mil = 2 Then progressingCount += 1
        If pa = 2 Then progressingCount += 1
        If team = 2 Then progressingCount += 1
        If lead = 2 Then progressingCount += 1

        Dim itemNumber As String

        Select Case rpttype

            Case "Eval"
                itemNumber = "45"
            Case "Chief"
                itemNumber = "41"
            Case Else
                itemNumber = "42"

        End Select

        ' A null recommendation becomes -1 and is reported as not marked.
        Dim rc As Integer = If(IsDBNull(rs("PromotionRecom")), -1, CInt(rs("PromotionRecom")))

        ' CBool raises an exception when NOB is DBNull, so this column must hold a value. A NOB
        ' report accepts only a recommendation of 0.
        If CBool(rs("NOB")) AndAlso rc <> 0 Then

            LogMsg(itemNumber, "Failed", "", "", "Promotion recommendation must be marked NOB For NOB report")

            Exit Sub

        End If

        Select Case rc

            Case -1

                LogMsg(itemNumber, "Failed", "", "", "Not Marked")
                Exit Sub

            Case 0

                ' On a report without the NOB flag, 0 still reaches this branch, so only the
                ' graded-trait limit applies to it.
                If gradedTraitCount > 3 Then LogMsg(itemNumber, "Failed", "", "", "Exceeded maximum Of 3 graded traits for NOB Promotion Recommendation")

                Exit Sub

            Case 1, 2

                Exit Sub

        End Select

        ' This ElseIf chain logs at most one of its messages, and the earliest condition that
        ' matches wins.
        If (prof = 1 OrElse quals = 1 OrElse eo = 1 OrElse mil = 1 OrElse pa = 1 OrElse team = 1) OrElse lead = 1 Then

            LogMsg(itemNumber, "Failed", "", "", "Cannot mark individual as Promotable, Must or Early Promote with any trait graded as Significant Problems")

        ElseIf (rpttype = "Eval" AndAlso eo = 2) OrElse (rpttype = "Chief" AndAlso pa = 2) OrElse (rpttype = "FitRep" AndAlso quals = 2) Then

            LogMsg(itemNumber, "Failed", "", "", "Cannot mark individual as Promotable, Must or Early Promote with the trait EO graded as Significant Problems or Progressing")

        ElseIf progressingCount > 2 Then

            LogMsg(itemNumber, "Failed", "", "", "Cannot mark individual as Promotable, Must or Early Promote with any 3 or more traits graded as Progressing")

        ElseIf rc > 3 Then

            ' EO graded 2 was already caught above, so this applies when one or two other traits
            ' are graded 2 and EO is 3 or more. For example, a FitRep with rc 4, PROF 2 and all
            ' other traits 4 logs.
            If (progressingCount = 1 OrElse progressingCount = 2) AndAlso ((rpttype = "Eval" AndAlso eo >= 3) OrElse (rpttype = "Chief" AndAlso pa >= 3) OrElse (rpttype = "FitRep" AndAlso quals >= 3)) Then LogMsg(itemNumber, "Failed", "", "", "Maximum promotion recommendation allowed is Promotable with up To two traits graded as Progressing")

        End If

        If rc > 3 AndAlso rpttype = "FitRep" Then

            ' Uses the raw Rate column for the pay-grade lookup, a match anywhere in "O1*O2", and
            ' a designator whose first character is not "6".
            If Len(Trim(rate)) > 0 AndAlso (InStr("O1*O2", RateToPayGrade(CStr(rs("Rate")))) > 0) AndAlso Len(Trim(desig)) > 0 AndAlso (Mid(Trim(desig), 1, 1) <> "6") Then LogMsg(itemNumber, "Failed", "", "", "Cannot mark individual as Must Promote or Early Promote if member is an ENS or LTJG (NON-LDO)")

        End If

    End Sub

End Module
