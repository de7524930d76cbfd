' Shared helpers for importing reports, checking field values, looking up periodic dates and
' formatting names and addresses. The two database routines build a connection string, pass it
' through AddDBProvider, then run a parameterized OleDb query and read rows in a loop. The three
' Combine functions share one pattern: each field is trimmed and used only when it is not DBNull
' and not blank, and a separator is added only when text already precedes it. The other functions
' stand alone and keep no shared state.
Imports System.Data.OleDb
Imports System.Globalization

Partial Module ProceduresModule

    'PERFORMANCE ENHANCEMENT ROUTINE.  IMPORT ALL REPORT IDS WITHIN A PARENT ID AT ONE TIME.
    Sub SubImportFolderReports(ByVal folderID As String)
        ' With no database path set, nothing is imported and no connection is opened.
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub
        Dim DBConnSTR = AddDataDBImportPath
        AddDBProvider(DBConnSTR)
        Dim isDBConn As New OleDbConnection(DBConnSTR.ConnectionString)
        isDBConn.Open()
        Dim dbCmd As New OleDbCommand("Select * from Reports where parent = ? ", isDBConn)
        dbCmd.Parameters.Clear()
        ' The value matched is "a " followed by the trimmed ID, so a folderID of " 17 " is matched
        ' as "a 17".
        dbCmd.Parameters.AddWithValue("parent", "a " & Trim(folderID))
        Dim RSR0 As OleDbDataReader = dbCmd.ExecuteReader()
        Try
            While RSR0.Read()
                ' The reader stays open while each report is imported. A non-numeric import tag
                ' makes CInt throw, and the Finally block still closes the reader and the
                ' connection.
                SubImportReport(CStr(RSR0("ReportID")), CInt(NF_Import.tbImportTag.Text))
            End While
        Finally
            ' The reader is closed before its connection.
            RSR0.Close()
            isDBConn.Close()
        End Try
    End Sub

    Function ValidSubcat(ByVal rptType As String, ByVal subcat As Object) As Boolean
        If IsDBNull(subcat) Then Return False
        ' The match is a substring test on this star-joined text, not a whole-entry test, so a
        ' part of an entry such as "AFLOAT" also returns True.
        Dim subcatList As String = "NA*BASIC*APPROVED*INDIV AUG*CO AFLOAT*CO ASHORE*OIC*SEA COMP*CRF*CANVASSER*RESIDENT*INTERN*INSTRUCTOR*STUDENT*RESAC1*RESAC6*SPECIAL01*SPECIAL02*SPECIAL03*SPECIAL04*SPECIAL05*SPECIAL06*SPECIAL07*SPECIAL08*SPECIAL09*SPECIAL10*SPECIAL11*SPECIAL12*SPECIAL13*SPECIAL14*SPECIAL15*SPECIAL16*SPECIAL17*SPECIAL18*SPECIAL19*SPECIAL20"
        ' Chief reports also accept SCREENED.
        If rptType = reportTypeChief Then subcatList += "*SCREENED"
        Return InStr(subcatList, CStr(subcat)) > 0
    End Function

    Function IsMilitaryDate(ByVal aDateField As Object) As Boolean 'Expects dates in this format: yyMMMdd
        ' Only whether parsing succeeds matters; the parsed date is discarded. Any exception,
        ' including a failed CStr on DBNull, gives False.
        Try
            Dim result As Date = Date.ParseExact(CStr(aDateField), standardMilDateFmt, CultureInfo.InvariantCulture)
        Catch
            Return False
        End Try
        Return True
    End Function

    Public Function Occurrences(ByVal tobe As String, ByVal search As String) As Integer
        Dim total As Integer = 0
        ' Each pass drops text only up to one character past the start of the match, so
        ' overlapping matches count: "aaaa" with "aa" gives 3.
        Do While InStr(tobe, search) > 0
            tobe = Mid(tobe, InStr(tobe, search) + 1)
            total += 1
        Loop
        Return total
    End Function

    Public Function IsPeriodicToDate(ByVal theRate As String, ByVal theDate As String, ByVal active As Boolean, ByVal inactive As Boolean, ByVal tar As Boolean, ByVal atadsw As Boolean) As Boolean
        ' The class is picked by priority: active gives A, otherwise tar gives T, otherwise I.
        ' This includes the case where no flag is set.
        Dim theClass As String = "I"
        If True = active Then
            theClass = "A"
        ElseIf True = tar Then
            theClass = "T"
        ElseIf True = inactive OrElse True = atadsw Then
            theClass = "I"
        End If

        ' For CMDCS, a date whose characters 3 through 7 are "NOV15" returns True before any
        ' database lookup.
        If theRate = "CMDCS" Then
            If Mid(theDate, 3, 5) = "NOV15" Then Return True
        End If

        Dim thePGrade As String = RateToPayGrade(theRate)
        ' A rate with no pay grade cannot match a PerDates row, so False is returned without
        ' opening the database.
        If Len(Trim(thePGrade)) = 0 Then Return False

        Dim DBConnSTR = AddDataSourceDBPathDte
        AddDBProvider(DBConnSTR)
        Dim isDB As New OleDbConnection(DBConnSTR.ConnectionString)
        Try
            isDB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error On Periodic To Date")
            isDB.Close()
            isDB.Dispose()
            dbType = vbNullString
            Return False
        End Try

        Dim dbCmd As New OleDbCommand("Select * from PerDates where PerCLASS = ? and PerGRADE = ? ", isDB)
        dbCmd.Parameters.Clear()
        dbCmd.Parameters.AddWithValue("PerCLASS", theClass)
        dbCmd.Parameters.AddWithValue("PerGRADE", thePGrade)
        Dim RSR2 As OleDbDataReader
        RSR2 = dbCmd.ExecuteReader()
        Dim found As Boolean = False
        ' Every row for the class and grade is read, and found stays True once any PerDATE equals
        ' characters 3 through 7 of theDate; "24NOV15" compares as "NOV15".
        While RSR2.Read()
            Dim aDate As String = CStr(RSR2("PerDATE"))
            If Mid(theDate, 3, 5) = aDate Then found = True
        End While
        RSR2.Close()
        RSR2.Dispose()
        isDB.Close()
        IsPeriodicToDate = found
    End Function

    Public Sub HelpToolStripMenuItem_Click()
        ' Mono does not hand an address to the system's browser by itself, so xdg-open is called.
        Process.Start("xdg-open", theUrl)
    End Sub

    Function CombineNameFields(Optional ByVal firstInitStr As Object = Nothing, Optional ByVal midInitStr As Object = Nothing, Optional ByVal lastNameStr As Object = Nothing, Optional ByVal suffixStr As Object = Nothing) As String
        CombineNameFields = ""
        ' The result is built as "Last, First M Suffix"; ("John", "quincy", "Adams", "JR") gives
        ' "Adams, John Q JR".
        CombineNameFields &= If((Not IsDBNull(lastNameStr)) AndAlso Len(Trim(CStr(lastNameStr))) <> 0, Trim(lastNameStr.ToString), "")
        If Len(Trim(CombineNameFields)) > 0 Then CombineNameFields &= ", "
        CombineNameFields &= If((Not IsDBNull(firstInitStr)) AndAlso Len(Trim(CStr(firstInitStr))) <> 0, Trim(firstInitStr.ToString), "")
        If Len(Trim(CombineNameFields)) > 0 Then CombineNameFields &= " "
        ' Nothing becomes an empty string here, so from this point on midInitStr is an upper-case
        ' trimmed String.
        midInitStr = UCase(Trim(If(midInitStr, "").ToString))
        ' One letter is kept. "NMN" is kept only when both first and last names are present. Other
        ' three-letter and longer values are cut to their first letter. A blank middle becomes
        ' "NMN" when both names are present.
        Select Case Len(midInitStr.ToString)
            Case 1
            Case 3
                If midInitStr.ToString <> "NMN" Then
                    midInitStr = Mid(midInitStr.ToString, 1, 1)
                ElseIf firstInitStr.ToString = "" OrElse lastNameStr.ToString = "" Then
                    midInitStr = ""
                End If
            Case 0
                If firstInitStr.ToString <> "" AndAlso lastNameStr.ToString <> "" Then
                    midInitStr = "NMN"
                End If
            Case Else
                midInitStr = Mid(midInitStr.ToString, 1, 1)
        End Select
        CombineNameFields &= If((Not IsDBNull(midInitStr)) AndAlso Len(Trim(CStr(midInitStr))) <> 0, Trim(midInitStr.ToString), "")
        If Len(Trim(CombineNameFields)) > 0 Then CombineNameFields &= " "
        CombineNameFields &= If((Not IsDBNull(suffixStr)) AndAlso Len(Trim(CStr(suffixStr))) <> 0, Trim(suffixStr.ToString), "")
        Return Trim(CombineNameFields)
    End Function

    Function CombineRSInfoFields(Optional ByVal firstInitStr As Object = Nothing, Optional ByVal midInitStr As Object = Nothing, Optional ByVal lastNameStr As Object = Nothing, Optional ByVal gradeStr As Object = Nothing, Optional ByVal commandStr As Object = Nothing, Optional ByVal uicStr As Object = Nothing) As String
        CombineRSInfoFields = ""
        CombineRSInfoFields &= If((Not IsDBNull(lastNameStr)) AndAlso Len(Trim(CStr(lastNameStr))) <> 0, Trim(lastNameStr.ToString), "")
        If Len(Trim(CombineRSInfoFields)) > 0 Then CombineRSInfoFields &= ", "
        CombineRSInfoFields &= If((Not IsDBNull(firstInitStr)) AndAlso Len(Trim(CStr(firstInitStr))) <> 0, Trim(firstInitStr.ToString), "")
        If Len(Trim(CombineRSInfoFields)) > 0 Then CombineRSInfoFields &= " "
        ' A missing middle initial is filled with the "NMN" placeholder.
        CombineRSInfoFields &= If((Not IsDBNull(midInitStr)) AndAlso Len(Trim(CStr(midInitStr))) <> 0, Trim(midInitStr.ToString), "NMN")
        If Len(Trim(CombineRSInfoFields)) > 0 Then
            ' If "NMN" is all that was built, because there is no last or first name, it is
            ' dropped so the result does not begin with it.
            If CombineRSInfoFields = "NMN" Then CombineRSInfoFields = vbNullString Else CombineRSInfoFields &= ", "
        End If
        CombineRSInfoFields &= If((Not IsDBNull(gradeStr)) AndAlso Len(Trim(CStr(gradeStr))) <> 0, Trim(gradeStr.ToString), "")
        ' The EndsWith checks stop a doubled ", " when an earlier field was empty.
        If Len(Trim(CombineRSInfoFields)) > 0 AndAlso Not CombineRSInfoFields.EndsWith(", ") Then CombineRSInfoFields &= ", "
        CombineRSInfoFields &= If((Not IsDBNull(commandStr)) AndAlso Len(Trim(CStr(commandStr))) <> 0, Trim(commandStr.ToString), "")
        If Len(Trim(CombineRSInfoFields)) > 0 AndAlso Not CombineRSInfoFields.EndsWith(", ") Then CombineRSInfoFields &= ", "
        CombineRSInfoFields &= If((Not IsDBNull(uicStr)) AndAlso Len(Trim(CStr(uicStr))) <> 0, Trim(uicStr.ToString), "")
        ' Trailing separators are removed: last "DOE", first "J", a blank middle and grade "E5"
        ' give "DOE, J NMN, E5".
        Return Trim(Trim(CombineRSInfoFields).TrimEnd(","c))
    End Function

    Function CompareAndCombineRSAddressFields(Optional ByVal address1Str As Object = Nothing, Optional ByVal address2Str As Object = Nothing, Optional ByVal cityStr As Object = Nothing, Optional ByVal stateStr As Object = Nothing, Optional ByVal zipStr As Object = Nothing, Optional ByVal phoneStr As Object = Nothing, Optional ByVal dsnStr As Object = Nothing, Optional ByVal addressStr As Object = Nothing) As String
        ' A non-blank combined address wins, and the separate fields are then ignored.
        If (Not IsDBNull(addressStr)) AndAlso Len(Trim(CStr(addressStr))) > 0 Then Return Trim(CStr(addressStr))
        Dim segmented As String = ""
        segmented &= If((Not IsDBNull(address1Str)) AndAlso Len(Trim(CStr(address1Str))) <> 0, Trim(address1Str.ToString), "")
        If Len(Trim(segmented)) > 0 Then segmented &= vbCrLf
        segmented &= If((Not IsDBNull(address2Str)) AndAlso Len(Trim(CStr(address2Str))) <> 0, Trim(address2Str.ToString), "")
        ' The second line break is added only when address2 itself is present, so a missing
        ' address2 leaves no blank line.
        If Len(Trim(segmented)) > 0 Then If (Not IsDBNull(address2Str)) AndAlso Len(Trim(CStr(address2Str))) > 0 Then segmented &= vbCrLf

        Dim segmentedCSZ As String = Nothing
        segmentedCSZ &= If((Not IsDBNull(cityStr)) AndAlso Len(Trim(CStr(cityStr))) <> 0, Trim(cityStr.ToString), "")
        If Len(Trim(segmentedCSZ)) > 0 Then segmentedCSZ &= " "
        segmentedCSZ &= If((Not IsDBNull(stateStr)) AndAlso Len(Trim(CStr(stateStr))) <> 0, Trim(stateStr.ToString), "")
        If Len(Trim(segmentedCSZ)) > 0 Then segmentedCSZ &= " "
        segmentedCSZ &= If((Not IsDBNull(zipStr)) AndAlso Len(Trim(CStr(zipStr))) <> 0, Trim(zipStr.ToString), "")
        ' City, state and zip form one line, added only when at least one of them is present.
        If Len(Trim(segmentedCSZ)) > 0 Then segmented &= segmentedCSZ & vbCrLf

        segmented &= If((Not IsDBNull(phoneStr)) AndAlso Len(Trim(CStr(phoneStr))) <> 0, Trim(phoneStr.ToString), "")
        ' The phone and DSN each go on their own line after the address lines.
        If Len(Trim(segmented)) > 0 Then segmented &= vbCrLf
        segmented &= If((Not IsDBNull(dsnStr)) AndAlso Len(Trim(CStr(dsnStr))) <> 0, Trim(dsnStr.ToString), "")

        Return Trim(segmented)
    End Function

End Module
