' Validates the reporting senior name on the current row of an OleDbDataReader and logs each
' problem through LogMsg under code "22" with status "Failed". A "Chief" report supplies the name
' as separate RSLastName, RSFI and RSMI columns; every other report type supplies a single
' ReportingSenior string in "Last, F M" form. The caller must have positioned the reader on a row
' before calling.
Imports System.Data.OleDb

Partial Module ValidationModule

    Public Sub ReportCheckRSName(ByVal rptType As String, ByVal rs As OleDbDataReader)

        If rptType = "Chief" Then
            Dim SpecialCharacters = ItContainsSpecialCharacters("Chief", rs("RSLastName"))
            ' A non-empty result from ItContainsSpecialCharacters is appended to the message, so
            ' the log shows what was found.
            If SpecialCharacters IsNot Nothing AndAlso Len(SpecialCharacters) > 0 Then
                LogMsg("22", "Failed", "", "", "RS Last Name " & SpecialCharacters)
            End If

            SpecialCharacters = ItContainsSpecialCharacters("Chief", rs("RSFI"))
            If SpecialCharacters IsNot Nothing AndAlso Len(SpecialCharacters) > 0 Then
                ' The length check runs only when no special characters were reported, so a bad
                ' initial logs at most one failure.
                LogMsg("22", "Failed", "", "", "RS First Initial " & SpecialCharacters)
            ElseIf Not IsDBNull(rs("RSFI")) AndAlso Len(CStr(rs("RSFI"))) > 1 Then
                LogMsg("22", "Failed", "", "", "Only the initial of the first and middle name is allowed")
            End If

            SpecialCharacters = ItContainsSpecialCharacters("Chief", rs("RSMI"))
            If SpecialCharacters IsNot Nothing AndAlso Len(SpecialCharacters) > 0 Then
                LogMsg("22", "Failed", "", "", "RS Middle Initial " & SpecialCharacters)
            ElseIf Not IsDBNull(rs("RSMI")) AndAlso Len(CStr(rs("RSMI"))) > 1 AndAlso CStr(rs("RSMI")) <> "NMN" Then
                ' "NMN" is accepted as a middle value even though it is longer than one character.
                LogMsg("22", "Failed", "", "", "Only the initial of the first and middle name is allowed")
            End If
            ' An empty last name alone does not count as unmarked; all three parts must be null or
            ' empty, unless the last name itself is null.
            If IsDBNull(rs("RSLastName")) OrElse ((Len(CStr(rs("RSLastName"))) = 0) AndAlso (IsDBNull(rs("RSFI")) OrElse Len(CStr(rs("RSFI"))) = 0) AndAlso (IsDBNull(rs("RSMI")) OrElse Len(CStr(rs("RSMI"))) = 0)) Then
                LogMsg("22", "Failed", "", "", "Not marked")
            End If
        Else

            '
            'Test RS 
            If IsDBNull(rs("ReportingSenior")) OrElse Not (Len(Trim(CStr(rs("ReportingSenior")))) > 0) Then
                LogMsg("22", "Failed", "", "", "Not marked")
                ' Stopping here prevents the later string checks from running on a null or blank
                ' name.
                Return
            End If

            '  Look for special characters
            Dim SpecialCharacters = ItContainsSpecialCharacters(rptType, rs("ReportingSenior"))
            If SpecialCharacters IsNot Nothing Then
                If Len(SpecialCharacters) > 0 Then
                    LogMsg("22", "Failed", "", "", "Contains illegal characters: " & SpecialCharacters)
                End If
            End If

            '  See if this is a name (good) or a description (bad)
            If InStr(CStr(rs("ReportingSenior")), ",") = 0 Then
                LogMsg("22", "Failed", "", "", "Requires a comma following the last name")
                ' Without a comma, the Mid call on the next step would get a length of -1 and
                ' fail.
                Return
            End If

            '  Look for spaces in last name
            Dim ct = Mid(CStr(rs("ReportingSenior")), 1, InStr(CStr(rs("ReportingSenior")), ",") - 1)
            ' For "Smith, J A", ct is "Smith", which has no space and passes.
            If InStr(ct, " ") > 0 Then LogMsg("22", "Failed", "", "", "Last name contains a space")

            '  Look for missing space after comma
            If InStr(CStr(rs("ReportingSenior")), ", ") = 0 Then LogMsg("22", "Failed", "", "", "A space is required following the comma")

            '  Look for two first names
            ct = LTrim(Mid(CStr(rs("ReportingSenior")), InStr(CStr(rs("ReportingSenior")), ",") + 1))
            ' For "Smith, John", ct is "John", which has no space and a length of 4, so it is
            ' flagged; "J A" passes because its first token "J" is one character.
            If InStr(ct, " ") = 0 Then
                If Len(ct) > 1 Then LogMsg("22", "Failed", "", "", "Only the initial of the first and middle name is allowed")
            Else
                If Len(Mid(ct, 1, InStr(ct, " ") - 1)) > 1 Then LogMsg("22", "Failed", "", "", "Only the initial of the first and middle name is allowed")
            End If
        End If
    End Sub

End Module
