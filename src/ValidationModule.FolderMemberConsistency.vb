' Checks groups of performance reports read from an OleDbDataReader and reports each failure
' through LogMsg, whose first argument is the check code. FolderCheckPromotionRecommend judges
' each row on its own, comparing its trait grades with its promotion recommendation. The other
' routines treat the first row as the reference (datum) for the group and log only later rows
' whose value differs from it. Every routine reads the first row without checking the result of
' Read, so the reader must hold at least one row, and every routine closes the reader before
' returning. Message names come from CombineNameFields for Chief rows and from FullName otherwise.
Imports System.Data.OleDb
Imports System.Math
Partial Module ValidationModule

    ''' <summary>
    ''' Each row gets seven trait grades, a count of graded traits and a count of progressing
    ''' traits, and these are then tested against NOB and PromotionRecom. A null trait becomes -1,
    ''' so it never counts as graded (&gt;0) or progressing (=2) and never matches a grade of 1.
    ''' </summary>
    Public Sub FolderCheckPromotionRecommend(ByVal rs As OleDbDataReader)
        Dim vstrTraitCode As String
        Dim vintIndividualTrait_1 As Integer
        Dim vintIndividualTrait_2 As Integer
        Dim vintIndividualTrait_3 As Integer
        Dim vintIndividualTrait_4 As Integer
        Dim vintIndividualTrait_5 As Integer
        Dim vintIndividualTrait_6 As Integer
        Dim vintIndividualTrait_7 As Integer
        Dim vintNumOfGradedTraits As Integer
        Dim vintNumOfTraitsGradedProg As Integer
        Dim vobjName
        Do While rs.Read

            ' Eval rows log under code 45 and take QUAL and PA as the sixth and seventh traits.
            ' Every other report type logs under 42 and takes MIS and TAC instead.
            vstrTraitCode = If(CStr(rs("reporttype")) = "Eval", "45", "42")
            ' Val returns 0 for text with no leading number, and 0 counts as ungraded just like
            ' -1.
            vintIndividualTrait_1 = If(IsDBNull(rs("PROF")), -1, Val(rs("PROF")))
            vintIndividualTrait_2 = If(IsDBNull(rs("EO")), -1, Val(rs("EO")))
            vintIndividualTrait_3 = If(IsDBNull(rs("MIL")), -1, Val(rs("MIL")))
            vintIndividualTrait_4 = If(IsDBNull(rs("TEAM")), -1, Val(rs("TEAM")))
            vintIndividualTrait_5 = If(IsDBNull(rs("LEAD")), -1, Val(rs("LEAD")))
            If vstrTraitCode = "45" Then
                vintIndividualTrait_6 = If(IsDBNull(rs("QUAL")), -1, Val(rs("QUAL")))
                vintIndividualTrait_7 = If(IsDBNull(rs("PA")), -1, Val(rs("PA")))
            Else
                vintIndividualTrait_6 = If(IsDBNull(rs("MIS")), -1, Val(rs("MIS")))
                vintIndividualTrait_7 = If(IsDBNull(rs("TAC")), -1, Val(rs("TAC")))
            End If

            'The number of traits graded = the number of vintIndividualTrait_x that is greater than 0
            vintNumOfGradedTraits = 0
            ' Example: grades 3, 2, -1, 4, 2, 1, 0 give five graded traits (3, 2, 4, 2, 1), and
            ' the next block counts two of them as progressing.
            If vintIndividualTrait_1 > 0 Then vintNumOfGradedTraits = vintNumOfGradedTraits + 1
            If vintIndividualTrait_2 > 0 Then vintNumOfGradedTraits = vintNumOfGradedTraits + 1
            If vintIndividualTrait_3 > 0 Then vintNumOfGradedTraits = vintNumOfGradedTraits + 1
            If vintIndividualTrait_4 > 0 Then vintNumOfGradedTraits = vintNumOfGradedTraits + 1
            If vintIndividualTrait_5 > 0 Then vintNumOfGradedTraits = vintNumOfGradedTraits + 1
            If vintIndividualTrait_6 > 0 Then vintNumOfGradedTraits = vintNumOfGradedTraits + 1
            If vintIndividualTrait_7 > 0 Then vintNumOfGradedTraits = vintNumOfGradedTraits + 1


            vintNumOfTraitsGradedProg = 0
            ' Only a grade of exactly 2 counts as progressing.
            If vintIndividualTrait_1 = 2 Then vintNumOfTraitsGradedProg = vintNumOfTraitsGradedProg + 1
            If vintIndividualTrait_2 = 2 Then vintNumOfTraitsGradedProg = vintNumOfTraitsGradedProg + 1
            If vintIndividualTrait_3 = 2 Then vintNumOfTraitsGradedProg = vintNumOfTraitsGradedProg + 1
            If vintIndividualTrait_4 = 2 Then vintNumOfTraitsGradedProg = vintNumOfTraitsGradedProg + 1
            If vintIndividualTrait_5 = 2 Then vintNumOfTraitsGradedProg = vintNumOfTraitsGradedProg + 1
            If vintIndividualTrait_6 = 2 Then vintNumOfTraitsGradedProg = vintNumOfTraitsGradedProg + 1
            If vintIndividualTrait_7 = 2 Then vintNumOfTraitsGradedProg = vintNumOfTraitsGradedProg + 1

            vobjName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))

            ' On an NOB report the recommendation must be present and equal to 0.
            If rs("NOB") Then
                If IsDBNull(rs("PromotionRecom")) OrElse CInt(rs("PromotionRecom")) <> 0 Then
                    LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Promotion recommendation must be marked NOB for NOB report")
                End If
            Else
                If IsDBNull(rs("PromotionRecom")) Then
                    LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Not marked")
                Else
                    ' A value of 0 fails only when more than three traits are graded, so 0 with
                    ' four graded traits is logged. Values 1 and 2 pass with no further checks.
                    ' Every other value, negatives included, goes through the trait checks in Case
                    ' Else.
                    Select Case CInt(rs("PromotionRecom"))
                        Case 0
                            If vintNumOfGradedTraits > 3 Then
                                LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Exceeded maximum of 3 graded traits for NOB Promotion Recommendation")
                            End If
                        Case 1, 2
                        Case Else
                            'If the sailor receives any significant problems, notify the user
                            If vintIndividualTrait_1 = 1 OrElse vintIndividualTrait_2 = 1 OrElse vintIndividualTrait_3 = 1 OrElse _
                               vintIndividualTrait_4 = 1 OrElse vintIndividualTrait_5 = 1 OrElse vintIndividualTrait_6 = 1 OrElse _
                               vintIndividualTrait_7 = 1 Then
                                ' Any single trait graded 1 fails here, and then the EO and
                                ' progressing-count checks are skipped for this row.
                                LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Cannot mark individual as Promotable, Must or Early Promote with any trait graded as Significant Problems")
                            Else
                                'The trait EO cannot be graded as progressing
                                If CStr(rs("reporttype")) = "Eval" AndAlso Not IsDBNull(rs("EO")) AndAlso CInt(rs("EO")) = 2 OrElse _
                                   CStr(rs("reporttype")) = "Chief" AndAlso Not IsDBNull(rs("EO")) AndAlso CInt(rs("EO")) = 2 OrElse _
                                   CStr(rs("reporttype")) = "FitRep" AndAlso Not IsDBNull(rs("EO")) AndAlso CInt(rs("EO")) = 2 Then
                                    ' AndAlso binds tighter than OrElse, so each continued line is
                                    ' a separate report-type clause. A row of any other report
                                    ' type never fails on EO here.
                                    LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Cannot mark individual as Promotable, Must or Early Promote with the trait EO graded as Significant Problems or Progressing")
                                Else
                                    ' More than two progressing traits always fails. Zero
                                    ' progressing traits passes this step.
                                    Select Case vintNumOfTraitsGradedProg
                                        Case Is > 2
                                            LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Cannot mark individual as Promotable, Must or Early Promote with any 3 or more traits graded as Progressing")
                                        Case 1, 2
                                            ' With one or two progressing traits, only values
                                            ' above 3 are checked against EO.
                                            If CInt(rs("PromotionRecom")) > 3 Then
                                                'If one or two traits are graded as progressing, then the sailor cannot be must or early promote
                                                If CStr(rs("reporttype")) = "Eval" AndAlso Not IsDBNull(rs("EO")) AndAlso Not CInt(rs("EO")) < 3 OrElse _
                                                   CStr(rs("reporttype")) = "Chief" AndAlso Not IsDBNull(rs("EO")) AndAlso Not CInt(rs("EO")) < 3 OrElse _
                                                   CStr(rs("reporttype")) = "FitRep" AndAlso Not IsDBNull(rs("EO")) AndAlso Not CInt(rs("EO")) < 3 Then
                                                    ' Logged when EO is 3 or more. Example:
                                                    ' recommendation 4, two progressing traits and EO 3
                                                    ' is logged, while a null EO is not.
                                                    LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Maximum promotion recommendation allowed is Promotable with up to two traits graded as Progressing")
                                                End If
                                            End If
                                    End Select
                                End If
                            End If

                            ' This check runs whatever the trait checks above found, so one row
                            ' can log two messages.
                            If CInt(rs("PromotionRecom")) > 3 Then
                                If CStr(rs("reporttype")) = "FitRep" AndAlso Not IsDBNull(rs("Desig")) AndAlso _
                                    Left(Trim(rs("Desig")), 1) <> "6" AndAlso InStr("O1*O2", RateToPayGrade(rs("Rate"))) > 0 Then
                                    LogMsg(vstrTraitCode, "Failed", rs("SSN"), vobjName, "Cannot mark individual as Must Promote or Early Promote if member is an ENS or LTJG (NON-LDO)")
                                End If
                            End If

                    End Select

                End If
            End If
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' The pay grade of the first row is the datum, and later rows with a blank Rate are skipped.
    ''' If the datum Rate is blank, every later row that has a Rate is logged. Example: a datum that
    ''' maps to E5 and a later row that maps to E6 logs code 2.
    ''' </summary>
    Public Sub FolderCheckRateConsistency(ByVal rs As OleDbDataReader)
        Dim vstrDatumPaygrade As String
        Dim vobjName

        rs.Read()
        vstrDatumPaygrade = If(IsDBNull(rs("Rate")) OrElse Len(Trim(rs("Rate"))) = 0, "", RateToPayGrade(rs("Rate")))

        Do While rs.Read
            If Not IsDBNull(rs("Rate")) AndAlso Len(Trim(rs("Rate"))) > 0 AndAlso (vstrDatumPaygrade <> RateToPayGrade(rs("Rate"))) Then
                vobjName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                LogMsg("2", "Failed", rs("SSN"), vobjName, "Not consistent within group")
            End If
        Loop
        rs.Close()
    End Sub

    Public Sub FolderCheckDesigConsistency(ByVal rs As OleDbDataReader)
        Dim vstrDatumDesig As String
        rs.Read()
        ' Comparison only happens when the first row is a FitRep with a non-empty Desig. Otherwise
        ' the loop is skipped and no row is checked.
        If CStr(rs("reporttype")) = "FitRep" AndAlso Not IsDBNull(rs("Desig")) AndAlso Len(CStr(rs("Desig"))) > 0 Then
            ' The datum prefix length is 3 when the first three characters are in the first list,
            ' else 2 when the first two are in "65*16*14", else 1. Example: "1110" is in neither
            ' list, so the prefix is "1"; a later "1310" passes and "2100" is logged.
            vstrDatumDesig = Left(rs("Desig"), 3)
            If InStr("756*510*410*310*290*250*230*220*180*165*163*161*154*152*151*150", vstrDatumDesig) = 0 Then
                vstrDatumDesig = Left(rs("Desig"), 2)
                If InStr("65*16*14", vstrDatumDesig) = 0 Then
                    vstrDatumDesig = Left(rs("Desig"), 1)
                End If
            End If
            Do While rs.Read
                ' Mid from position 1 takes the same length as the datum prefix. Non-FitRep rows
                ' and rows with a blank Desig are skipped.
                If CStr(rs("reporttype")) = "FitRep" AndAlso Not IsDBNull(rs("Desig")) AndAlso Len(Trim(rs("Desig"))) > 0 AndAlso _
                Mid(rs("Desig"), 1, Len(vstrDatumDesig)) <> vstrDatumDesig Then
                    LogMsg("3", "Failed", rs("SSN"), rs("FullName"), "Not consistent within group")
                End If
            Loop
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' The TAR, Active, Inactive and ATADSW flags of the first row are the datum. Each later row
    ''' yields at most one message, logged under code 5.
    ''' </summary>
    Public Sub FolderCheckDutyStatusConsistency(ByVal rs As OleDbDataReader)
        Dim vblnDatumTAR As Boolean
        Dim vblnDatumActive As Boolean
        Dim vblnDatumInactive As Boolean
        Dim vblnDatumATADSW As Boolean
        Dim vstrMsg As String
        Dim vobjName

        'Assume first report is correct
        rs.Read()
        vblnDatumTAR = CBool(rs("TAR"))
        vblnDatumActive = CBool(rs("Active"))
        vblnDatumInactive = CBool(rs("Inactive"))
        vblnDatumATADSW = CBool(rs("ATADSW"))

        Do While rs.Read
            ' Resetting the message for each row keeps a message from carrying over to the next
            ' row.
            vstrMsg = Nothing
            'If TAR or Active differs from the first report, the rate must be E1-E6
            If CBool(rs("TAR")) <> vblnDatumTAR OrElse CBool(rs("Active")) <> vblnDatumActive Then
                ' A row whose TAR or Active flag changed but whose Rate is blank gets a rate
                ' message instead of a consistency message.
                If IsDBNull(rs("Rate")) OrElse Len(Trim(rs("Rate"))) = 0 Then
                    vstrMsg = "Grade/Rate is not valid for duty"
                Else
                    If InStr("E1*E2*E3*E4*E5*E6", RateToPayGrade(rs("Rate"))) > 0 Then
                        ' E1–E6 rows may switch only between TAR and Active. The row passes when
                        ' the datum is TAR and the row is Active, or when the datum is Active and
                        ' the row is TAR. Example: datum TAR and an E5 row marked Active gives no
                        ' message, but the same row rated E7 is logged below.
                        If (Not vblnDatumTAR OrElse Not CBool(rs("Active"))) AndAlso (Not vblnDatumActive OrElse Not CBool(rs("TAR"))) Then
                            vstrMsg = "Not consistent within group"
                        End If
                    Else
                        vstrMsg = "Not consistent within group"
                    End If
                End If
            ElseIf vblnDatumATADSW <> CBool(rs("ATADSW")) OrElse vblnDatumInactive <> CBool(rs("Inactive")) Then
                vstrMsg = "Not consistent within group"
            End If
            If vstrMsg IsNot Nothing Then
                vobjName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                LogMsg("5", "Failed", rs("SSN"), vobjName, vstrMsg)
            End If
        Loop
        rs.Close()
    End Sub

    Public Sub FolderCheckUicConsistency(ByVal rs As OleDbDataReader)
        Dim vstrDatumUic As String
        Dim vobjName

        ' The datum row must be an Eval. Otherwise no row is compared.
        rs.Read()
        ' datum (first report in the group) must be eval
        If CStr(rs("reporttype")) = "Eval" Then
            vstrDatumUic = If(IsDBNull(rs("UIC")) OrElse Len(Trim(rs("UIC"))) = 0, "", CStr(rs("UIC")))

            Do While rs.Read
                ' UIC values are compared untrimmed and exactly, and rows with a blank UIC are
                ' skipped. A blank datum makes every later non-blank UIC fail.
                If Not IsDBNull(rs("UIC")) AndAlso Len(Trim(rs("UIC"))) > 0 AndAlso (CStr(rs("UIC")) <> vstrDatumUic) Then
                    vobjName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                    LogMsg("6", "Failed", rs("SSN"), vobjName, "Not consistent within group")
                End If
            Loop
        End If

        rs.Close()
    End Sub

    Public Sub FolderCheckPromotionStatusConsistency(ByVal rs As OleDbDataReader)
        Dim vstrDatumPromotionStatus As String
        Dim vobjName

        rs.Read()
        ' The datum is blank when the first row's PromotionStatus is null or whitespace. In that
        ' case every later non-blank status is logged under code 8.
        vstrDatumPromotionStatus = If(IsDBNull(rs("PromotionStatus")) OrElse Len(Trim(rs("PromotionStatus"))) = 0, "", CStr(rs("PromotionStatus")))

        Do While rs.Read
            If Not IsDBNull(rs("PromotionStatus")) AndAlso Len(Trim(rs("PromotionStatus"))) > 0 AndAlso (CStr(rs("PromotionStatus")) <> vstrDatumPromotionStatus) Then
                vobjName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                LogMsg("8", "Failed", rs("SSN"), vobjName, "Not consistent within group")
            End If
        Loop
        rs.Close()
    End Sub

    Public Sub FolderCheckToDateConsistency(ByVal rs As OleDbDataReader)
        Dim vstrDatumEndDate As String
        Dim vobjName

        rs.Read()
        ' Dates are compared as upper-case "yyMMMdd" text, so two ToDate values on the same day
        ' match whatever their time of day.
        vstrDatumEndDate = If(IsDBNull(rs("ToDate")), "", UCase(Format(rs("ToDate"), "yyMMMdd")))

        Do While rs.Read
            If Not IsDBNull(rs("ToDate")) AndAlso Len(Trim(rs("ToDate"))) > 0 AndAlso (vstrDatumEndDate <> UCase(Format(rs("ToDate"), "yyMMMdd"))) Then
                vobjName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                LogMsg("15", "Failed", rs("SSN"), vobjName, "Not consistent within group")
            End If
        Loop
        rs.Close()
    End Sub

    Public Sub FolderCheckNOBConsistency(ByVal rs As OleDbDataReader)
        Dim vblnDatumNOB As Boolean
        Dim vobjName

        rs.Read()
        ' Unlike the other datum checks, no row is skipped here, so every later row whose NOB flag
        ' differs is logged under code 16.
        vblnDatumNOB = CBool(rs("NOB"))

        Do While rs.Read
            If vblnDatumNOB <> CBool(rs("NOB")) Then
                vobjName = If(Not IsDBNull(rs("ReportType")) AndAlso CStr(rs("ReportType")) = "Chief", CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")), rs("FullName"))
                LogMsg("16", "Failed", rs("SSN"), vobjName, "Not consistent within group")
            End If
        Loop
        rs.Close()
    End Sub

End Module
