' Validates report rows read from an OleDb reader, one routine per group of form blocks, and
' reports each broken rule through LogMsg with a block code, the SSN, a display name and a
' message. Each routine reads its reader to the end and then closes it, so every call needs its
' own open reader. Rows whose ReportType is "Chief" build names from separate first, middle, last
' and suffix columns through CombineNameFields, while other rows use FullName. ReportType and the
' NOB, OPSCDR and Concurrent flags decide whether a block must be blank or filled.
Partial Module ValidationModule

    Public Sub FolderCheckCounseler(rs As OleDb.OleDbDataReader)

        With rs
            While .Read
                ' OrElse short-circuits, so a null ReportType never reaches the string comparison
                ' and falls back to FullName.
                Dim rsn = If((IsDBNull(!ReportType) OrElse !ReportType <> "Chief"), _
                !FullName, _
                CombineNameFields(!FirstName, !MI, !LastName, !Suffix))

                ' Chief rows keep the counselor as separate initial and last-name columns, and
                ' there is no suffix, so Nothing is passed in its place.
                Dim rcn = If((IsDBNull(!ReportType) OrElse !ReportType <> "Chief"), _
                !Counseler, _
                CombineNameFields(!CounselerFI, !CounselerMI, !CounselerLN, Nothing))


                ' On an OPSCDR row the counselor must be blank whatever Block 30 holds.
                If !OPSCDR Then
                    If Not IsDBNull(rcn) AndAlso Len(Trim(rcn)) > 0 Then LogMsg("31", "Failed", !SSN, rsn, "Must be blank on OPSCDR report")
                Else
                    If Not IsDBNull(!DateCounseled) AndAlso Len(Trim(!DateCounseled)) > 0 Then
                        ' Only these two Block 30 values are checked. A date or any other value
                        ' passes with or without a counselor.
                        Select Case !DateCounseled
                            Case "NOT PERF"
                                If IsDBNull(rcn) OrElse Len(Trim(rcn)) = 0 Then LogMsg("31", "Failed", !SSN, rsn, "Cannot be blank if Block 30 is 'NOT PERF'")
                            Case "NOT REQ"
                                If Not IsDBNull(rcn) AndAlso Len(Trim(rcn)) > 0 Then LogMsg("31", "Failed", !SSN, rsn, "Cannot contain a value if Block 30 is 'NOT REQ'")
                        End Select
                    End If
                End If
            End While
            .Close()

        End With


    End Sub

    Public Sub FolderCheckTraits(rs As OleDb.OleDbDataReader)

        Dim pn As Object
        Dim pg As Object, qg As Object, eg As Object, mg As Object, pa As Object, ts As Object, ld As Object

        With rs
            While .Read
                ' This is the default display name. Chief rows replace it below, and the
                ' report-type failures are logged with it.
                pn = If(IsDBNull(!fullname), Nothing, !fullname)
                If Not IsDBNull(!reporttype) AndAlso Len(Trim(!reporttype)) > 0 Then
                    ' The seven trait columns sit in a different order for each report type, so
                    ' each case maps them onto the same seven slots. A missing grade becomes -1,
                    ' so the checks below can compare whole numbers without a null test.
                    Select Case !reporttype
                        Case "Eval"
                            pg = If(IsDBNull(!prof), -1, !prof)
                            qg = If(IsDBNull(!qual), -1, !qual)
                            eg = If(IsDBNull(!EO), -1, !EO)
                            mg = If(IsDBNull(!mil), -1, !mil)
                            pa = If(IsDBNull(!pa), -1, !pa)
                            ts = If(IsDBNull(!team), -1, !team)
                            ld = If(IsDBNull(!lead), -1, !lead)

                        Case "FitRep"
                            pg = If(IsDBNull(!prof), -1, !prof)
                            qg = If(IsDBNull(!EO), -1, !EO)
                            eg = If(IsDBNull(!mil), -1, !mil)
                            mg = If(IsDBNull(!team), -1, !team)
                            pa = If(IsDBNull(!mis), -1, !mis)
                            ts = If(IsDBNull(!lead), -1, !lead)
                            ld = If(IsDBNull(!tac), -1, !tac)
                        Case "Chief"
                            pn = CombineNameFields(!FirstName, !MI, !LastName, !Suffix)
                            pg = If(IsDBNull(!lead), -1, !lead)
                            qg = If(IsDBNull(!tac), -1, !tac)
                            eg = If(IsDBNull(!prof), -1, !prof)
                            mg = If(IsDBNull(!mis), -1, !mis)
                            pa = If(IsDBNull(!eo), -1, !eo)
                            ts = If(IsDBNull(!team), -1, !team)
                            ld = If(IsDBNull(!mil), -1, !mil)


                        ' An unknown or blank type logs block 00 and skips the trait checks for
                        ' this row. No slot is read for it, so values left from an earlier row are
                        ' never used.
                        Case Else
                            LogMsg("00", "Failed", !SSN, pn, "Can't determine report type")
                            Continue While


                    End Select
                Else
                    LogMsg("00", "Failed", !SSN, pn, "Can't determine report type")
                    Continue While
                End If

                ' On NOB rows every slot must be 0. A null grade is stored as -1, which is not 0,
                ' so a null grade is flagged here too.
                If !NOB = True Then
                    If CInt(pg) <> 0 OrElse CInt(qg) <> 0 OrElse CInt(eg) <> 0 OrElse CInt(mg) <> 0 OrElse CInt(pa) <> 0 OrElse CInt(ts) <> 0 OrElse CInt(ld) <> 0 Then LogMsg("33-39", "Failed", !SSN, pn, "Trait grade marked on NOB report")
                Else
                    ' By De Morgan this fails when any of the seven slots is -1. For example, an
                    ' Eval row with lead null gives ld = -1 and is logged even if all the other
                    ' grades are set.
                    If Not (CInt(pg) <> -1 AndAlso CInt(qg) <> -1 AndAlso CInt(eg) <> -1 AndAlso CInt(mg) <> -1 AndAlso CInt(pa) <> -1 AndAlso CInt(ts) <> -1) OrElse CInt(ld) = -1 Then LogMsg("33-39", "Failed", !SSN, pn, "Must have a Trait grade or marked as NOB")
                End If

            End While
            .Close()

        End With

    End Sub

    Public Sub FolderCheckCareerRecommend(rs As OleDb.OleDbDataReader)
        Dim em As String
        With rs

            While .Read
                ' The message is cleared on each row, so an error from the previous row is not
                ' logged again.
                em = Nothing

                If !NOB = True Then
                    ' On NOB rows a non-blank value in either recommendation fails.
                    If Not (IsDBNull(!RecommendA) OrElse Len(Trim(!RecommendA)) <= 0) OrElse _
                        ((Not IsDBNull(!RecommendB)) AndAlso Len(Trim(!RecommendB)) > 0) Then _
                        em = "Cannot list career recommendations on NOB report"

                Else
                    ' A secondary value with a blank primary is checked first, so that row gets
                    ' this message and not the plainer "Primary Recommendation Not marked" below.
                    If (IsDBNull(!RecommendA) OrElse Len(Trim(!RecommendA)) = 0) AndAlso _
                        (Not IsDBNull(!RecommendB)) AndAlso Len(Trim(!RecommendB)) > 0 Then

                        If !reporttype = "Chief" Then
                            em = "Marked when block 46 is not marked"
                        Else
                            em = "Secondary Recommedation Marked when Primary is not marked"
                        End If
                    ElseIf IsDBNull(!RecommendA) OrElse Len(Trim(!RecommendA)) = 0 Then
                        em = "Primary Recommendation Not marked"

                    End If

                End If

                If em IsNot Nothing Then
                    Dim OM As String, nm As Object

                    ' The block number depends on the report type. Eval is 41, Chief is 46-47, and
                    ' FitRep or any other type is 40.
                    Select Case !reporttype
                        Case "Eval"
                            OM = "41"
                        Case "Chief"
                            OM = "46-47"
                        Case Else
                            OM = "40"
                    End Select

                    nm = If(IsDBNull(!ReportType) OrElse !ReportType <> "Chief", _
                            !FullName, _
                            CombineNameFields(!FirstName, !MI, !LastName, !Suffix))

                    LogMsg(OM, "Failed", !SSN, nm, em)

                End If
            End While

            .Close()

        End With
    End Sub

    Public Sub FolderCheckRetention(rs As OleDb.OleDbDataReader)
        With rs
            While .Read
                ' Only Eval rows are checked. On non-NOB rows at least one box must be set, and
                ' having both set is not flagged.
                If !reporttype = "Eval" Then
                    If !NOB = True Then
                        If !RetentionYes = True OrElse !RetentionNo = True Then

                            LogMsg("47", "Failed", !SSN, !FullName, "Marked on NOB report")
                        End If
                    Else
                        If Not (!RetentionYes = True OrElse !RetentionNo = True) Then
                            LogMsg("47", "Failed", !SSN, !FullName, "Not marked")

                        End If
                    End If
                End If
            End While
            .Close()

        End With


    End Sub

    Public Sub FolderCheckRSAddress(rs As OleDb.OleDbDataReader)
        Dim oms As String
        With rs
            While .Read
                ' Chief rows check five address parts one by one, each with its own message under
                ' block 51.
                If Not IsDBNull(!ReportType) AndAlso !reporttype = "Chief" Then
                    oms = "51"
                    Dim nm = CombineNameFields(!FirstName, !MI, !LastName, !Suffix)
                    If IsDBNull(!RSAddress) OrElse Len(Trim(!RSAddress)) <= 0 Then LogMsg(oms, "Failed", !SSN, nm, "Address Not marked")
                    If IsDBNull(!RSCity) OrElse Len(Trim(!RSCity)) <= 0 Then LogMsg(oms, "Failed", !SSN, nm, "City Not marked")
                    If IsDBNull(!RSState) OrElse Len(Trim(!RSState)) <= 0 Then LogMsg(oms, "Failed", !SSN, nm, "State Not marked")
                    If IsDBNull(!RSZipCd) OrElse Len(Trim(!RSZipCd)) <= 0 Then LogMsg(oms, "Failed", !SSN, nm, "Zip Not marked")
                    If IsDBNull(!RSPhone) OrElse Len(Trim(!RSPhone)) <= 0 Then LogMsg(oms, "Failed", !SSN, nm, "Phone Not marked")
                ElseIf Not IsDBNull(!ReportType) AndAlso Len(Trim(!ReportType)) > 0 Then
                    If !reporttype = "Eval" Then
                        oms = "48"
                    Else : oms = "44"
                    End If
                    If IsDBNull(!RSAddress) OrElse Len(Trim(!RSAddress)) <= 0 Then LogMsg(oms, "Failed", !SSN, !FullName, "Not marked")
                Else
                    ' A null or blank type cannot pick a block number, so block 00 is logged.
                    LogMsg("00", "Failed", !SSN, !FullName, "Can't determine Report Type")
                End If
            End While
            .Close()

        End With
    End Sub

    Public Sub FolderCheckRRSInfo(rs As OleDb.OleDbDataReader)
        With rs
            Dim OM As String

            While .Read
                ' FitRep rows use block 47. Every other type, Chief and Eval included, uses 52.
                OM = If(!reporttype = "FitRep", "47", "52")

                Dim nm = If(IsDBNull(!ReportType) OrElse !ReportType <> "Chief", _
                              !FullName, _
                              CombineNameFields(!FirstName, !MI, !LastName, !Suffix))

                ' Chief rows build the reviewing-officer text from name, grade, command and UIC
                ' columns, while other rows read it ready-made from RSInfo.
                Dim ri = If(IsDBNull(!ReportType) OrElse !ReportType <> "Chief", _
                              !RSInfo, _
                              CombineRSInfoFields(!RRSFI, !RRSMI, !RRSLastName, !rrsgrade, !RRSCommand, !rrsuic))

                ' This rule applies only to non-concurrent rows, where the reviewing-officer text
                ' must be blank. Concurrent rows are not checked.
                If Not CBool(!Concurrent) Then
                    If Not IsDBNull(ri) AndAlso Len(Trim(ri)) > 0 Then LogMsg(OM, "Failed", !SSN, nm, "Must be blank on a non-concurrent report")
                End If

            End While

            .Close()

        End With

    End Sub

End Module
