' Pulls named pieces out of one free-form name-and-unit text value, checks an Access database's
' Reports table layout against the running app's version, and formats and assembles mailing
' addresses for the data entry form and printed reports. The version check reads the last segment
' of the AppVersion setting through DefineCurrentVersion and writes the shared oldFileFormat
' field, which stays set after the call. BuildRSAddressToPrint reads rs-prefixed reader columns
' through Sanitize and shapes zip, phone and DSN values with FormatStringNumbers.
' ClsListviewSorter orders ListView rows by one column's text, comparing as numbers or dates when
' both values allow it.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions

Partial Module ProceduresModule

#Region "Procedures that operate against the database"
    ''' <summary>
    ''' Extracts one piece of a combined value shaped like "LAST, FIRST MIDDLE SUFFIX, GRADE,
    ''' COMMAND, UIC", chosen by fieldName. The name parts split on spaces, and the later parts
    ''' split on commas. Any piece that cannot be found leaves theName as Nothing. DBNull is read as
    ''' empty.
    ''' </summary>
    Public Function GetNameField(ByVal fieldName As String, ByVal dataField As Object) As String
        Dim theName As String = Nothing, tmpField As String
        tmpField = If(IsDBNull(dataField), "", Trim(CStr(dataField)))

        ' A blank or all-space value returns Nothing before any parsing.
        If tmpField = "" OrElse Len(tmpField) = 0 Then
            Return Nothing
        End If

        Select Case fieldName
            ' The four last-name keys share one rule: take the text before the first comma, else
            ' before the first space, else all of it. They differ only in maximum length: 27, 18,
            ' 25, or 20 for CounselerLN. For example, "SMITH, JOHN A" gives "SMITH".
            Case "LastName", "RSLastName", "RRSLastName", "CounselerLN"
                Select Case fieldName
                    Case "LastName"
                        If InStr(tmpField, ",") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, ",") - 1), 27)
                        ElseIf InStr(tmpField, " ") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, " ") - 1), 27)
                        Else
                            theName = Left(Trim(tmpField), 27)
                        End If
                    Case "RSLastName"
                        If InStr(tmpField, ",") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, ",") - 1), 18)
                        ElseIf InStr(tmpField, " ") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, " ") - 1), 18)
                        Else
                            theName = Left(Trim(tmpField), 18)
                        End If
                    Case "RRSLastName"
                        If InStr(tmpField, ",") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, ",") - 1), 25)
                        ElseIf InStr(tmpField, " ") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, " ") - 1), 25)
                        Else
                            theName = Left(Trim(tmpField), 25)
                        End If
                    Case Else
                        If InStr(tmpField, ",") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, ",") - 1), 20)
                        ElseIf InStr(tmpField, " ") > 0 Then
                            theName = Left(Mid(tmpField, 1, InStr(tmpField, " ") - 1), 20)
                        Else
                            theName = Left(Trim(tmpField), 20)
                        End If
                End Select

            ' Skips the first token, then takes the next space-delimited token, so "SMITH, JOHN A"
            ' gives "JOHN". A value with no space returns Nothing. The comma must be followed by a
            ' space, or the first name stays glued to the last name and is skipped.
            Case "FirstName"
                If InStr(tmpField, " ") > 0 Then
                    tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 1, Len(tmpField)))
                    If InStr(tmpField, " ") > 0 Then
                        theName = Left(Trim(Mid(tmpField, 1, InStr(tmpField, " ") - 1)), 27)
                    Else
                        theName = Left(Trim(tmpField), 27)
                    End If
                End If

            ' Returns only the first character after the first space, so "SMITH, JOHN A" gives
            ' "J".
            Case "FI"
                If InStr(tmpField, " ") > 0 Then
                    tmpField = _
                        Trim(Mid(tmpField, _
                                 InStr(tmpField, " ") + 1, _
                                 (Len(tmpField) - InStr(tmpField, " "))))

                    If Len(tmpField) > 0 Then
                        theName = Trim(Left(tmpField, 1))
                    End If
                End If

            ' Skips two tokens and returns the first character of what remains, so "SMITH, JOHN A"
            ' gives "A". When the whole remainder is exactly "NMN", the result is Nothing.
            Case "MI"
                If InStr(tmpField, " ") > 0 Then
                    tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 1, Len(tmpField)))

                    If InStr(tmpField, " ") > 0 Then
                        tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 1, Len(tmpField)))
                        If tmpField <> "NMN" Then
                            theName = Trim(Left(tmpField, 1))
                        End If
                    End If
                End If

            ' Skips two tokens, then expects the middle initial followed by the suffix. For
            ' "SMITH, JOHN A JR, SGT" the remainder is "A JR, SGT": its space comes before its
            ' comma, so the initial is dropped and "JR" is taken up to the comma. With no comma,
            ' the suffix is the next space-delimited token. With a comma before the space, the
            ' result is Nothing.
            Case "Suffix"
                If InStr(tmpField, " ") > 0 Then
                    tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 1, Len(tmpField)))

                    If InStr(tmpField, " ") > 0 Then
                        tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 1, Len(tmpField)))
                        Dim tmpInt1 As Integer = InStr(tmpField, " ")
                        Dim tmpInt2 As Integer = InStr(tmpField, ",")

                        If tmpInt1 > 0 Then
                            If (tmpInt2 > 0) Then
                                If tmpInt1 < tmpInt2 Then
                                    tmpField = _
                                        Trim(Mid(tmpField, InStr(tmpField, " ") + 1, Len(tmpField)))

                                    theName = Trim(Mid(tmpField, 1, InStr(tmpField, ",") - 1))
                                End If
                            Else
                                tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 1, Len(tmpField)))

                                If InStr(tmpField, " ") > 0 Then
                                    theName = Trim(Mid(tmpField, 1, InStr(tmpField, " ") - 1))
                                Else
                                    theName = Trim(tmpField)
                                End If
                            End If
                        End If
                    End If
                End If

            ' Grade is the comma field after the name. The +2 steps skip a separator and one
            ' following character, so exactly one space must follow each comma. Example: "SMITH,
            ' JOHN A, SGT, 1ST BN, 12345" becomes "OHN A, SGT, ..." and then "SGT, 1ST BN, 12345",
            ' which gives "SGT".
            Case "Grade"
                If InStr(tmpField, ",") > 0 Then
                    tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 2, Len(tmpField)))

                    If InStr(tmpField, ",") > 0 Then
                        tmpField = Trim(Mid(tmpField, InStr(tmpField, ",") + 2, Len(tmpField)))

                        If InStr(tmpField, ",") > 0 Then
                            theName = Trim(Mid(tmpField, 1, InStr(tmpField, ",") - 1))
                        Else
                            theName = Trim(tmpField)
                        End If
                    End If
                End If

            ' Uses the same skipping as Grade with one more comma step, so the example in Grade
            ' gives "1ST BN".
            Case "Command"
                If InStr(tmpField, ",") > 0 Then
                    tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 2, Len(tmpField)))

                    If InStr(tmpField, ",") > 0 Then
                        tmpField = Trim(Mid(tmpField, InStr(tmpField, ",") + 2, Len(tmpField)))

                        If InStr(tmpField, ",") > 0 Then
                            tmpField = Trim(Mid(tmpField, InStr(tmpField, ",") + 2, Len(tmpField)))

                            If InStr(tmpField, ",") > 0 Then
                                theName = Trim(Mid(tmpField, 1, InStr(tmpField, ",") - 1))
                            Else
                                theName = Trim(tmpField)
                            End If
                        End If
                    End If
                End If

            ' Uses one more comma step than Command, so the example gives "12345". Each step needs
            ' another comma, so the UIC must follow a fourth comma.
            Case "UIC"
                If InStr(tmpField, ",") > 0 Then
                    tmpField = Trim(Mid(tmpField, InStr(tmpField, " ") + 2, Len(tmpField)))

                    If InStr(tmpField, ",") > 0 Then
                        tmpField = Trim(Mid(tmpField, InStr(tmpField, ",") + 2, Len(tmpField)))

                        If InStr(tmpField, ",") > 0 Then
                            tmpField = Trim(Mid(tmpField, InStr(tmpField, ",") + 2, Len(tmpField)))

                            If InStr(tmpField, ",") > 0 Then
                                tmpField = Trim(Mid(tmpField, InStr(tmpField, ",") + 2, Len(tmpField)))

                                ' A UIC shorter than five characters yields Nothing. A longer one
                                ' is cut to its first five characters.
                                Select Case Len(Trim(tmpField))
                                    Case Is < 5
                                    Case 5
                                        theName = Trim(tmpField)
                                    Case Else
                                        theName = Mid(Trim(tmpField), 1, 5)
                                End Select
                            End If
                        End If
                    End If
                End If

            ' Any field name not listed returns Nothing.
            Case Else
        End Select

        Return theName
    End Function

    ''' <summary>
    ''' Opens the database at dbpath and reads only the column names of Reports. The newest format
    ''' marker found is compared with the app version. It returns 1 when they match, 2 when the app
    ''' is newer than the file, and 3 when the file is newer.
    ''' </summary>
    Public Function IsThisTheNewDatabaseFormat(ByVal dbpath As String) As Integer
        Dim theResults As Integer, appVersion As Single
        appVersion = DefineCurrentVersion(My.Settings.AppVersion)

        Dim DataBaseConnection As OleDbConnectionStringBuilder
        DataBaseConnection = AddDataDBPath(dbpath)

        Call AddDBProvider(DataBaseConnection)

        Dim DbAccessConnection As New OleDbConnection(DataBaseConnection.ConnectionString)
        DbAccessConnection.Open()

        Dim DbCommand As New OleDbCommand With {
            .Connection = DbAccessConnection,
            .CommandText = "Select * from Reports "
        }
        Try

        ' KeyInfo makes the reader expose column metadata, which is all this loop uses; no rows
        ' are read.
        Dim dr As OleDb.OleDbDataReader = DbCommand.ExecuteReader(CommandBehavior.KeyInfo)

        ' 31 is the format assumed when none of the marker columns exist. The loop only raises it,
        ' so the result is the highest marker present, whatever the column order. For example,
        ' FULLNAME plus DODID gives 33.2.
        oldFileFormat = 31
        Dim newFieldVer As Single
        Dim y As Integer, thefield As String

        For y = 0 To dr.FieldCount - 1
            thefield = dr.GetName(y).ToUpper

            Select Case thefield
                Case "FULLNAME"
                    newFieldVer = 32

                Case "FIRSTNAME"
                    newFieldVer = 33

                Case "DODID"
                    newFieldVer = 33.2

                Case "RATERLN"
                    newFieldVer = 34

                Case Else
            End Select

            ' newFieldVer keeps its last value on columns that match no case. Comparing it with
            ' the running maximum means that repeated value changes nothing.
            If oldFileFormat < newFieldVer Then
                oldFileFormat = newFieldVer
            End If
        Next

        Finally
            DbCommand.Dispose()
            DbAccessConnection.Close()
            DbAccessConnection.Dispose()
        End Try

        ' The Finally block runs before these comparisons, so the connection is already closed
        ' when the result is chosen.
        If appVersion = oldFileFormat Then
            theResults = 1
        ElseIf appVersion > oldFileFormat Then
            theResults = 2
        Else
            theResults = 3
        End If

        Return theResults
    End Function

    ''' <summary>
    ''' Uses only the last dot-separated part of the version string, so "1.0.34" gives 34. The
    ''' segment "332" is mapped to 33.2, because converting it directly would give 332. A
    ''' non-numeric last segment makes CSng throw.
    ''' </summary>
    Private Function DefineCurrentVersion(ByVal theAppVersion As String) As Single
        Dim testStr() As String, result As String
        testStr = theAppVersion.Split(CChar("."))
        result = testStr(testStr.Length - 1)
        If result = "332" Then
            Return 33.2
        Else
            Return CSng(testStr(testStr.Length - 1))
        End If

    End Function
#End Region

#Region "Procedures that operate against the Data Entry Form"
#Region "Address forms and data entry procedures"
    ''' <summary>
    ''' Removes every non-digit first, then formats only an exact digit count. "123.456.7890" as
    ''' Phone gives "123-456-7890", seven digits as DSN give "123-4567", and nine digits as ZipCd
    ''' give "12345-6789". Callers must pass a non-null string, since Regex.Replace rejects Nothing.
    ''' </summary>
    Public Function FormatStringNumbers(ByVal numberStringType As String, Optional numberString As String = Nothing) As String
        Dim regexStrip As String = System.Text.RegularExpressions.Regex.Replace(numberString, "[^\d]", "")
        Select Case numberStringType
            Case "DSN"
                ' Any other digit count, and any unknown type, returns Nothing rather than the
                ' input.
                If regexStrip.Length = 7 Then
                    Return $"{regexStrip.Substring(0, 3)}-{regexStrip.Substring(3, 4)}"
                Else
                    Return Nothing
                End If

            Case "Phone"
                If regexStrip.Length = 10 Then
                    Return $"{regexStrip.Substring(0, 3)}-{regexStrip.Substring(3, 3)}-{regexStrip.Substring(6, 4)}"
                Else
                    Return Nothing
                End If

            Case "ZipCd"
                If regexStrip.Length = 9 Then
                    Return $"{regexStrip.Substring(0, 5)}-{regexStrip.Substring(5, 4)}"
                ElseIf regexStrip.Length = 5 Then
                    Return regexStrip
                Else
                    Return Nothing
                End If

            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns True only for an exact, case-sensitive match with an entry of WfDevicesArray. An
    ''' empty string is False without searching.
    ''' </summary>
    Public Function Validate_WarfareDevices(Optional ByVal WarfareDevices_str As String = "") As Boolean
        If WarfareDevices_str = "" Then
            Return False
        Else
            For x As Integer = 0 To WfDevicesArray.Length - 1
                If WfDevicesArray(x) = WarfareDevices_str Then
                    Return True
                End If
            Next

            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds an upper-case address block: the address lines and the city each start on a new line,
    ''' state and zip stay on the city's line, and phone and DSN get their own lines. For example,
    ''' "1 Main St", "", "Town", 5, "VA", "12345" gives "1 MAIN ST" then "TOWN VA 12345".
    ''' </summary>
    Public Function CombineAddressStr(Optional ByVal address1 As String = "",
                                      Optional ByVal address2 As String = "",
                                      Optional ByVal theCity As String = "",
                                      Optional ByVal theStateIndx As Integer = -1,
                                      Optional ByVal theStateCd As String = "",
                                      Optional ByVal theZip As String = "",
                                      Optional ByVal thePhone As String = "",
                                      Optional ByVal theDsn As String = "") As String

        Dim combinedAddress As New StringBuilder("")
        If address1 <> "" Then
            combinedAddress.Append(Trim(address1))
        End If

        ' Every later part is added only when the builder already holds text, so an empty address1
        ' makes the whole result an empty string.
        If address2 <> "" AndAlso combinedAddress.ToString <> "" Then
            combinedAddress.Append(vbCrLf)
            combinedAddress.Append(Trim(address2))
        End If

        If theCity <> "" AndAlso combinedAddress.ToString <> "" Then
            combinedAddress.Append(vbCrLf)
            combinedAddress.Append(Trim(theCity))
        End If

        ' Whether the state is included depends on the index, not on theStateCd; an index of -1
        ' leaves out even a non-empty code.
        If theStateIndx <> -1 AndAlso combinedAddress.ToString <> "" Then
            combinedAddress.Append(" ")
            combinedAddress.Append(Trim(theStateCd))
        End If

        If theZip <> "" AndAlso combinedAddress.ToString <> "" Then
            combinedAddress.Append(" ")
            combinedAddress.Append(Trim(theZip))
        End If

        If thePhone <> "" AndAlso combinedAddress.ToString <> "" Then
            combinedAddress.Append(vbCrLf)
            combinedAddress.Append(Trim(thePhone))
        End If

        If theDsn <> "" AndAlso combinedAddress.ToString <> "" Then
            combinedAddress.Append(vbCrLf)
            combinedAddress.Append(Trim(theDsn))
        End If

        Return UCase$(Trim(combinedAddress.ToString))
    End Function

    ''' <summary>
    ''' Lines with no data are skipped. The Chief report stops after the city line, and only the
    ''' FitRep report adds DSN.
    ''' </summary>
    Public Function BuildRSAddressToPrint(ByVal reader As OleDbDataReader, ByVal ReportType As String) As String
        ' Create a single address from the data that is to be printed
        ' on the report.
        Dim address As New StringBuilder()
        Dim seg As String

        ' Add the street address lines
        seg = Sanitize(reader.Item("rsaddress1"))
        If Not String.IsNullOrWhiteSpace(seg) Then
            Call address.AppendLine(seg)
        End If

        seg = Sanitize(reader.Item("rsaddress2"))
        If Not String.IsNullOrWhiteSpace(seg) Then
            Call address.AppendLine(seg)
        End If

        ' Add the City/State/Zip
        Dim citystatezip As New List(Of String)
        If Not String.IsNullOrWhiteSpace(Sanitize(reader.Item("rscity"))) Then
            citystatezip.Add(Sanitize(reader.Item("rscity")))
        End If
        If Not String.IsNullOrWhiteSpace(Sanitize(reader.Item("rsstate"))) Then
            citystatezip.Add(Sanitize(reader.Item("rsstate")))
        End If
        If Not String.IsNullOrWhiteSpace(Sanitize(reader.Item("rszipcd"))) Then
            ' A zip that is not 5 or 9 digits becomes Nothing here. String.Join treats it as
            ' empty, which leaves a trailing space that is harmless only on the last line.
            citystatezip.Add(FormatStringNumbers("ZipCd", Sanitize(reader.Item("rszipcd"))))
        End If
        seg = String.Join(" ", citystatezip)
        If Not String.IsNullOrWhiteSpace(seg) Then
            Call address.AppendLine(seg)
        End If

        'Special case if report is for Chief Reviewer then Exit
        If ReportType = reportTypeChief Then
            ' TrimEnd removes the newline added by the final AppendLine.
            Return address.ToString.TrimEnd
        End If

        ' Add the phone number
        seg = Sanitize(reader.Item("rsphone"))
        If Not String.IsNullOrWhiteSpace(seg) Then
            ' A phone that is not ten digits formats to Nothing, and AppendLine then writes an
            ' empty line.
            Call address.AppendLine(FormatStringNumbers("Phone", Sanitize(seg)))
        End If

        If ReportType = reportTypeFitRep Then
            ' Add the DSN
            seg = Sanitize(reader.Item("rsdsn"))
            If Not String.IsNullOrWhiteSpace(seg) Then
                Call address.AppendLine(FormatStringNumbers("DSN", Sanitize(seg)))
            End If
        End If

        ' Return the address as a string
        Return address.ToString.TrimEnd
    End Function

    Private Sub FillAddressFields(
                                 ByVal rawAddress As String,
                                 ByVal txtAdd1 As TextBox,
                                 ByVal txtAdd2 As TextBox,
                                 ByVal txtCity As TextBox,
                                 ByVal txtState As TextBox,
                                 ByVal txtZip As TextBox,
                                 ByVal txtPhone As TextBox,
                                 ByVal txtDSN As TextBox)

        ' Before attempting to fill in the address, always
        ' clear the address text boxes:
        txtAdd1.Clear()
        txtAdd2.Clear()
        txtCity.Clear()
        txtState.Clear()
        txtZip.Clear()
        txtPhone.Clear()
        txtDSN.Clear()

        ' Only attempt to fill in the address information if
        ' an address has been provided:
        If Not String.IsNullOrWhiteSpace(rawAddress) Then
            ' Each box receives the matching property of the parsed address, overwriting the
            ' cleared value.
            Dim add As New AddressParserCRLF(rawAddress)

            txtAdd1.Text = add.Address1
            txtAdd2.Text = add.Address2
            txtCity.Text = add.City
            txtState.Text = add.State
            txtZip.Text = add.ZipCd
            txtPhone.Text = add.Phone
            txtDSN.Text = add.DSN

        End If

    End Sub

    ''' <summary>
    ''' Gives callers one rule for reader values: Nothing and DBNull both become an empty string,
    ''' and everything else is converted to text and trimmed.
    ''' </summary>
    Public Function Sanitize(ByVal dbValue As Object) As String
        If dbValue Is Nothing OrElse Convert.IsDBNull(dbValue) Then
            Return String.Empty
        Else
            Return dbValue.ToString.Trim
        End If
    End Function

    ''' <summary>
    ''' Right-aligns a number in three characters: "7" gives "  7" and "42" gives " 42". An empty
    ''' string equals Nothing in Visual Basic, so empty input, like zero, gives "". The input must
    ''' be numeric and at most three characters long.
    ''' </summary>
    Public Function FormatTextNumber(Optional ByVal numberStr As String = Nothing) As String
        Return If(numberStr = Nothing OrElse CInt(numberStr) = 0, "", StrDup(3 - Len(Trim(numberStr)), " ") + Trim(numberStr))
    End Function
#End Region


    ''' <summary>
    ''' Compares ListViewItems by the text of one column. A row lacking that column sorts as empty
    ''' text.
    ''' </summary>
    Public Class ClsListviewSorter
        Inherits Object
        Implements IComparer

        ''' <summary>
        ''' The column index and direction are fixed at construction, so sorting by another column
        ''' needs a new sorter.
        ''' </summary>
        Private ReadOnly m_ColumnNumber As Integer
        Private ReadOnly m_SortOrder As SortOrder

        Public Sub New(ByVal columnNumber As Integer, ByVal sortOrder As SortOrder)
            m_ColumnNumber = columnNumber
            m_SortOrder = sortOrder
        End Sub

        ''' <summary>
        ''' Both arguments must be ListViewItems, or CType throws.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements IComparer.Compare

            Dim itemX As ListViewItem = CType(x, ListViewItem)
            Dim itemY As ListViewItem = CType(y, ListViewItem)

            Dim xText As String =
                If(itemX.SubItems.Count > m_ColumnNumber, itemX.SubItems(m_ColumnNumber).Text, "")
            Dim yText As String =
                If(itemY.SubItems.Count > m_ColumnNumber, itemY.SubItems(m_ColumnNumber).Text, "")

            ' Numbers compare by value, so "9" sorts before "10". Values that are both dates
            ' compare chronologically. Mixed or other values fall back to String.Compare.
            If m_SortOrder = SortOrder.Ascending Then
                If IsNumeric(xText) AndAlso IsNumeric(yText) Then
                    Return Val(xText).CompareTo(Val(yText))
                ElseIf IsDate(xText) AndAlso IsDate(yText) Then
                    Return Date.Parse(xText).CompareTo(Date.Parse(yText))
                Else
                    Return String.Compare(xText, yText)
                End If
            Else
                ' Descending order swaps the operands rather than negating the result, using the
                ' same three kinds of comparison.
                If IsNumeric(xText) AndAlso IsNumeric(yText) Then
                    Return Val(yText).CompareTo(Val(xText))
                ElseIf IsDate(xText) AndAlso IsDate(yText) Then
                    Return Date.Parse(yText).CompareTo(Date.Parse(xText))
                Else
                    Return String.Compare(yText, xText)
                End If
            End If
        End Function

    End Class

#End Region


End Module
