Imports System.Text.RegularExpressions

''' <summary>
''' Parses once, in the constructor, and exposes the pieces as properties; any property not found
''' stays "".
''' </summary>
Public Class AddressParserCRLF

    Public Property FullAddress As String = ""
    Public Property Address1 As String = ""
    Public Property Address2 As String = ""
    Public Property City As String = ""
    Public Property State As String = ""
    Public Property ZipCd As String = ""
    Public Property Phone As String = ""
    Public Property DSN As String = ""


    Public Sub New(inpAddress As String)
        If inpAddress IsNot Nothing Then FullAddress = inpAddress.Trim() Else FullAddress = ""
        Parse()
    End Sub

    Private Sub Parse()
        If String.IsNullOrWhiteSpace(FullAddress) Then Exit Sub

        Dim processingString As String = FullAddress

        ' Build a regular expression.
        Dim phoneNumberRegex As New Regex("\b\d{10}\b|\b\d{3}-\d{3}-\d{4}\b|\(\d{3}\)\s\d{3}-\d{4}")
        ' Phone must be removed before this runs, because this pattern would also match the last
        ' seven digits of a dashed phone number, such as "123-4567" in "555-123-4567".
        Dim dsnRegex As New Regex("\b(?:\d{3}[-.\s]?\d{4})\b")
        Dim zipCodeRegex As New Regex("\b\d{5}(-\d{4})?\b")
        Dim stateRegex As New Regex("\b[A-Z]{2}\b")

        ' Find the first phone number in the input.
        Dim phoneMatch As Match = phoneNumberRegex.Match(processingString)
        If phoneMatch.Success Then
            Phone = phoneMatch.Value.Trim()
            ' Replace strips every occurrence of the matched text, not just the first, so later
            ' steps never see it.
            processingString = processingString.Replace(phoneMatch.Value, "")
        End If

        ' Find the first DSN number in the input, skipping if it matches the Phone number.
        Dim dsnMatch As Match = dsnRegex.Match(processingString)
        If dsnMatch.Success Then
            Dim dsnCandidate As String = dsnMatch.Value.Trim()

            ' The phone number has already been removed from the processing_string at this point.
            ' This check handles cases where a 7-digit suffix of the phone number might be matched.
            ' 'dsnCandidate.Length >= 7' is just a safeguard. No valid DSN would be shorter than that.
            If dsnCandidate.Length >= 7 AndAlso dsnCandidate <> Phone Then
                DSN = dsnCandidate
                processingString = processingString.Replace(dsnMatch.Value, "")
            End If
        End If

        ' ZIP is removed before the line split so it doesn't stay on the city/state line;
        ' "23511-1234" is kept whole.
        Dim zipMatches As MatchCollection = zipCodeRegex.Matches(processingString)
        Dim codeMatch As Match = If(zipMatches.Count > 0, zipMatches(zipMatches.Count - 1), Match.Empty)
        If codeMatch.Success Then
            ZipCd = codeMatch.Value.Trim()
            processingString = processingString.Remove(codeMatch.Index, codeMatch.Length)
        End If

        ' Split the remaining string by possible CRLF variations, check for overlaps, and set publi variables.
        Dim lines() As String = processingString.Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
        Dim addressLines As New List(Of String)

        For Each line In lines
            ' Removing the numbers can leave stray separators: "Norfolk, VA 23511" becomes
            ' "Norfolk, VA " and then "Norfolk, VA".
            Dim trimmedLine As String = line.Trim().Trim(" "c, ","c, ";"c) ' Trim whitespace and common separators

            ' Skip empty lines
            If String.IsNullOrEmpty(trimmedLine) Then
                Continue For
            End If

            ' Skip if Phone overlaps with a previously parsed Address abstraction
            If Not String.IsNullOrEmpty(Phone) Then
                If trimmedLine.Contains(Phone) Then
                    Continue For
                End If
            End If

            ' Skip if DSN overlaps with a previously parsed Address abstraction
            If Not String.IsNullOrEmpty(DSN) Then
                If trimmedLine.Contains(DSN) Then
                    Continue For
                End If
            End If

            ' Add the trimmed line to the list if it is valid
            If Not String.IsNullOrEmpty(trimmedLine) Then
                addressLines.Add(trimmedLine)
            End If
        Next

        ' Find where the State line is, if any.
        Dim stateLine As Integer = -1
        For i As Integer = addressLines.Count - 1 To 0 Step -1
            ' The last line holding a standalone two-capital-letter word counts as the city/state
            ' line, so a street line's "NE" or "PO" doesn't; this is case-sensitive, so "va" doesn't
            ' match.
            If stateRegex.IsMatch(addressLines(i)) Then
                stateLine = i
                Exit For
            End If
        Next

        ' Assign output values based on the index of the State line.
        If stateLine <> -1 Then
            ParseCityState(addressLines(stateLine), stateRegex)

            ' Only lines before the state line become street lines, at most two; lines after it
            ' are ignored.
            If stateLine = 1 Then
                Address1 = addressLines(0)
                Address2 = ""
            ElseIf stateLine >= 2 Then
                Address1 = addressLines(0)
                Address2 = addressLines(1)
            End If
        Else
            ' Without a state line, the third line is taken as City and any further lines are
            ' dropped.
            If addressLines.Count >= 3 Then
                Address1 = addressLines(0)
                Address2 = addressLines(1)
                City = addressLines(2)
            ElseIf addressLines.Count = 2 Then
                Address1 = addressLines(0)
                City = addressLines(1)
                Address2 = ""
            ElseIf addressLines.Count = 1 Then
                Address1 = addressLines(0)
            End If
        End If
    End Sub

    Private Sub ParseCityState(line As String, stateRegex As Regex)
        ' Regex to find military acronyms like APO, FPO, DPO.
        Dim militaryRegex As New Regex("(?i)\b(APO|FPO|DPO)\b")
        Dim militaryMatch As Match = militaryRegex.Match(line)
        Dim stateMatch As Match = stateRegex.Match(line)

        ' "FPO AP" gives City "FPO" and State "AP"; the three-letter code itself can't match the
        ' two-letter state pattern.
        If militaryMatch.Success AndAlso stateMatch.Success Then
            City = militaryMatch.Value.ToUpper()
            State = stateMatch.Value.ToUpper()
        ElseIf stateMatch.Success Then
            State = stateMatch.Value.Trim().ToUpper()
            ' City is whatever precedes the state: "Norfolk, VA" gives City "Norfolk".
            Dim restOfLine As String = line.Substring(0, stateMatch.Index).Trim()
            City = restOfLine.Trim(" "c, ","c)
        Else
            City = line.Trim(" "c, ","c)
        End If

    End Sub

    Public Overrides Function ToString() As String
        Return $"Address1: {Address1}{vbCrLf}" &
               $"Address2: {Address2}{vbCrLf}" &
               $"City:     {City}{vbCrLf}" &
               $"State:    {State}{vbCrLf}" &
               $"ZipCd:    {ZipCd}{vbCrLf}" &
               $"Phone:    {Phone}{vbCrLf}" &
               $"DSN:      {DSN}"
    End Function
End Class
