' Checks folder report rows read from OleDb data readers, one public sub per form block, and
' records each failure through LogMsg with the block number, "Failed", the SSN, a display name and
' a reason. Every public sub reads its reader to the end and then closes it, so each reader serves
' exactly one check. For rows whose ReportType is "Chief" the display name is assembled by
' CombineNameFields from the separate name columns, and other rows use FullName. Period length,
' billet subcategory, reporting senior grade and counseling date checks rely on
' DateDiff15MonthsElegible, ValidSubcat, ReportCheckRSGrade and IsMilitaryDate.
Partial Module ValidationModule
    ''===========================FOLDER=================================
    Public Sub FolderCheckToFromDate(ByVal rs As OleDb.OleDbDataReader)

        Dim tmpName As Object
        Do While rs.Read()
            If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
            Else
                tmpName = rs("FullName")
            End If
            ' The branches stop at the first failure, so a row gets at most one message: missing
            ' from date (block 14), then missing to date (15), then reversed dates, then period
            ' length. CDate and the period check only run once both dates are known to be
            ' non-blank.
            If IsDBNull(rs("FromDate")) = True OrElse Len(Trim(rs("FromDate"))) = 0 Then
                LogMsg("14", "Failed", rs("SSN"), tmpName, "Not marked")
            ElseIf IsDBNull(rs("ToDate")) = True OrElse Len(Trim(rs("ToDate"))) = 0 Then
                LogMsg("15", "Failed", rs("SSN"), tmpName, "Not marked")
            ElseIf CDate(rs("FromDate")) > CDate(rs("ToDate")) Then
                LogMsg("14-15", "Failed", rs("SSN"), tmpName, "From Date cannot be later than the To Date")
            ElseIf DateDiff15MonthsElegible(rs) = False Then
                LogMsg("14-15", "Failed", rs("SSN"), tmpName, "Invalid period of report, cannot be over 15 months")
            End If
        Loop
        rs.Close()
    End Sub
    Private Function DateDiff15MonthsElegible(ByVal rs As OleDb.OleDbDataReader) As Boolean

        ' Exempt ranks skip the period limit entirely: a rate ending in "CM", or a rate of exactly
        ' "CWO5" with a desig starting with "7", or "CAPT" with a desig starting with "6".
        If IsDBNull(rs("rate")) = False AndAlso Len(Trim(rs("rate"))) > 0 Then
            If Right(Trim(rs("rate")), 2) = "CM" Then
                Return True
            ElseIf IsDBNull(rs("desig")) = False AndAlso Len(Trim(rs("desig"))) > 0 Then
                ' The rate is compared here without Trim, unlike on the line above, so "CAPT "
                ' with a trailing space does not match "CAPT".
                If (CStr(rs("rate")) = "CWO5" AndAlso Left(Trim(rs("desig")), 1) = "7") OrElse (CStr(rs("rate")) = "CAPT" AndAlso Left(Trim(rs("desig")), 1) = "6") Then
                    Return True
                End If
            End If
        End If

        ' DateDiff with "m" counts month boundaries crossed, not whole months. From the last day
        ' of January to the first day of May the following year gives 16 and fails. From the first
        ' of January to the last of April the following year gives 15 and passes, because only
        ' values above 15 are rejected.
        If CInt(DateDiff("m", rs("FromDate"), rs("ToDate"))) > 15 Then
            Return False
        Else
            Return True
        End If

    End Function
    Public Sub FolderCheckTypeOfReport(ByVal rs As OleDb.OleDbDataReader)
        Dim RepCount As Integer
        Dim tmpName As Object
        Do While rs.Read()
            ' Each flag adds 1 when set, and only a total of zero is logged, so marking more than
            ' one type passes this check. Each flag column must be non-null, since CBool cannot
            ' convert DBNull.
            RepCount = If(CBool(rs("Regular")), 1, 0) + If(CBool(rs("Concurrent")), 1, 0) + If(CBool(rs("OpsCdr")), 1, 0)
            If RepCount = 0 Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                Else
                    tmpName = rs("FullName")
                End If
                LogMsg("17-19", "Failed", rs("SSN"), tmpName, "Not marked")
            End If
        Loop
        rs.Close()
    End Sub
    Public Sub FolderCheckPhysicalReadiness(ByVal rs As OleDb.OleDbDataReader)
        Dim tmpName As Object
        Do While rs.Read()
            ' Physical readiness is checked only when neither OPSCDR nor Concurrent is set.
            If CBool(rs("OPSCDR")) = False AndAlso CBool(rs("Concurrent")) = False Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                    ' Chief rows test the date and the value as two separate columns, each with
                    ' its own message, so one row can log block 20 twice. Other rows test only the
                    ' single PhysicalReadiness column.
                    If (IsDBNull(rs("PhysicalReadinessDT")) = True OrElse Len(Trim(rs("PhysicalReadinessDT"))) = 0) Then
                        LogMsg("20", "Failed", rs("SSN"), tmpName, "Physical Readiness Date Not marked")
                    End If
                    If (IsDBNull(rs("PhysicalReadiness2")) = True OrElse Len(Trim(rs("PhysicalReadiness2"))) = 0) Then
                        LogMsg("20", "Failed", rs("SSN"), tmpName, "Physical Readiness Not marked")
                    End If
                Else
                    If (IsDBNull(rs("PhysicalReadiness")) = True OrElse Len(Trim(rs("PhysicalReadiness"))) = 0) Then
                        LogMsg("20", "Failed", rs("SSN"), rs("FullName"), "Not marked")
                    End If
                End If
            End If
        Loop
        rs.Close()
    End Sub
    Public Sub FolderCheckBilletSubcat(ByVal rs As OleDb.OleDbDataReader)
        Dim tmpName As Object
        Do While rs.Read()
            If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
            Else
                tmpName = rs("FullName")
            End If
            ' The checks run in order: blank subcategory first, then a NOB report must carry
            ' exactly "NA" (untrimmed, case as written), and only then is the pair of report type
            ' and subcategory checked by ValidSubcat.
            If IsDBNull(rs("BilletSubcat")) = True OrElse Len(Trim(rs("BilletSubcat"))) = 0 Then
                LogMsg("21", "Failed", rs("SSN"), tmpName, "Not marked")
            ElseIf CBool(rs("NOB")) = True AndAlso CStr(rs("BilletSubcat")) <> "NA" Then
                LogMsg("21", "Failed", rs("SSN"), tmpName, "Billet Subcategory must be NA for NOB report")
            ElseIf ValidSubcat(rs("ReportType"), rs("BilletSubcat")) = False Then
                LogMsg("21", "Failed", rs("SSN"), tmpName, "Not a valid Billet Subcat")
            End If
        Loop
        rs.Close()
    End Sub
    Public Sub FolderCheckReportingSenior(ByVal rs As OleDb.OleDbDataReader)
        Dim tmpName As Object
        Dim tmp As Object
        Do While rs.Read()
            ' For Chief rows the senior's name is built from RSFI, RSMI and RSLastName with no
            ' suffix. Other rows use ReportingSenior as a single column. Either way, the result is
            ' then tested for null or blank.
            If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                tmp = CombineNameFields(rs("RSFI"), rs("RSMI"), rs("RSLastName"), Nothing)
            Else
                tmp = rs("ReportingSenior")
            End If

            If IsDBNull(tmp) = True OrElse Len(Trim(tmp)) = 0 Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                Else
                    tmpName = rs("FullName")
                End If
                LogMsg("22", "Failed", rs("SSN"), tmpName, "Not marked")
            End If
        Loop
        rs.Close()
    End Sub
    Public Sub FolderCheckRSGrade(ByVal rs As OleDb.OleDbDataReader)

        Do While rs.Read()
            ' All grade rules live in ReportCheckRSGrade, which gets the current row along with
            ' "Folder" as its first argument. This sub only drives the loop and closes the reader.
            ReportCheckRSGrade("Folder", rs)
        Loop
        rs.Close()

    End Sub
    Public Sub FolderCheckRSTitle(ByVal rs As OleDb.OleDbDataReader)

        Dim tmpName As Object
        Do While rs.Read()
            ' The display name is only built for failing rows, so rows with a title never touch
            ' the name columns.
            If IsDBNull(rs("RSTitle")) = True OrElse Len(Trim(rs("RSTitle"))) = 0 Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                Else
                    tmpName = rs("FullName")
                End If
                LogMsg("25", "Failed", rs("SSN"), tmpName, "Not marked")
            End If
        Loop
        rs.Close()
    End Sub
    Public Sub FolderCheckRSUic(ByVal rs As OleDb.OleDbDataReader)

        Dim tmpName As Object
        Do While rs.Read()
            ' This follows the same pattern as the title check, for the reporting senior's UIC
            ' under block 26.
            If IsDBNull(rs("RSUIC")) = True OrElse Len(Trim(rs("RSUIC"))) = 0 Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                Else
                    tmpName = rs("FullName")
                End If
                LogMsg("26", "Failed", rs("SSN"), tmpName, "Not marked")
            End If
        Loop
        rs.Close()
    End Sub
    Public Sub FolderCheckAchievements(ByVal rs As OleDb.OleDbDataReader)
        Dim tmpName As Object

        Do While rs.Read()
            ' A value made only of spaces counts as missing, because Trim runs before the length
            ' test.
            If IsDBNull(rs("Achievements")) = True OrElse Len(Trim(rs("Achievements"))) = 0 Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                Else
                    tmpName = rs("FullName")
                End If
                LogMsg("28", "Failed", rs("SSN"), tmpName, "Not marked")
            End If
        Loop
        rs.Close()

    End Sub

    Public Sub FolderCheckPrimaryDuty(ByVal rs As OleDb.OleDbDataReader)

        Dim tmpName As Object
        Do While rs.Read()
            ' Block 29 covers the primary duty here, and the duties check below uses the same
            ' block number.
            If IsDBNull(rs("PrimaryDuty")) = True OrElse Len(Trim(rs("PrimaryDuty"))) = 0 Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                Else
                    tmpName = rs("FullName")
                End If
                LogMsg("29", "Failed", rs("SSN"), tmpName, "Not marked")
            End If
        Loop
        rs.Close()

    End Sub
    Public Sub FolderCheckDuties(ByVal rs As OleDb.OleDbDataReader)


        Dim tmpName As Object
        Do While rs.Read()
            ' Duties failures are logged as block 29, the same as PrimaryDuty, so the two checks
            ' produce messages that differ only in which column was blank.
            If IsDBNull(rs("Duties")) = True OrElse Len(Trim(rs("Duties"))) = 0 Then
                If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                    tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
                Else
                    tmpName = rs("FullName")
                End If
                LogMsg("29", "Failed", rs("SSN"), tmpName, "Not marked")
            End If
        Loop
        rs.Close()
    End Sub

    Public Sub FolderCheckDateCounseled(ByVal rs As OleDb.OleDbDataReader)
        Dim tmpName As Object
        Do While rs.Read()
            If IsDBNull(rs("ReportType")) = False AndAlso CStr(rs("ReportType")) = "Chief" Then
                tmpName = CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))
            Else
                tmpName = rs("FullName")
            End If

            ' For OPSCDR reports the date counseled must be empty. Non-OPSCDR rows must have it
            ' only when NOB is not set, so NOB rows that are not OPSCDR are never checked.
            If CBool(rs("OPSCDR")) = True Then
                If IsDBNull(rs("DateCounseled")) = False AndAlso Len(Trim(rs("DateCounseled"))) > 0 Then
                    LogMsg("30", "Failed", rs("SSN"), tmpName, "Must be blank on OPSCDR report")
                End If
            Else
                If CBool(rs("NOB")) = False Then
                    If IsDBNull(rs("DateCounseled")) = True OrElse Len(Trim(rs("DateCounseled"))) = 0 Then
                        LogMsg("30", "Failed", rs("SSN"), tmpName, "Cannot be blank")
                    ElseIf CBool(rs("NOB")) = False Then
                        ' InStr looks for the field value inside the literal, so "NOT PERF" (found
                        ' at position 1) and "NOT REQ" (found at position 10) skip the date test.
                        ' Any other value that occurs inside the literal also returns a non-zero
                        ' position and passes.
                        If InStr("NOT PERF*NOT REQ", rs("DateCounseled")) = 0 Then
                            If IsMilitaryDate(rs("DateCounseled")) = False Then
                                ' Values that are neither found in the literal nor accepted by
                                ' IsMilitaryDate get the format message.
                                LogMsg("30", "Failed", rs("SSN"), tmpName, "Must be valid value or date formatted 'YYAAADD' ")
                            End If
                        End If
                    End If
                End If
            End If
        Loop
        rs.Close()
    End Sub

End Module
