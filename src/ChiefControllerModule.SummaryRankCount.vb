' Maps an enlisted grade to a rate symbol and counts the matching reports stored under one parent
' record, returning 0 when the grade is not E7, E8 or E9.
Partial Module ChiefControllerModule

    Public Function ChiefSummaryRankingofBlock42(gradeText As String, parentText As String) As Integer

        Dim GradeSymbol As String

        ' Trim lets padded input such as " E8 " still match, and any other grade returns 0 before
        ' a connection is opened.
        Select Case Trim(gradeText)

            Case "E7"
                GradeSymbol = "C"

            Case "E8"
                GradeSymbol = "CS"

            Case "E9"
                GradeSymbol = "CM"

            Case Else
                Return 0

        End Select

        '=================================================================================
        '                   Rest of Function Counts Reports and Returns Report Count
        '=================================================================================

        Dim ConBld As OleDb.OleDbConnectionStringBuilder
        ConBld = IdentifySettings.AddDataSourceDBPath
        IdentifySettings.AddDBProvider(ConBld)

        Dim DBConnection As OleDb.OleDbConnection
        DBConnection = New OleDb.OleDbConnection(ConBld.ConnectionString)
        DBConnection.Open()

        '------------------------------
        'Initialize Command Object
        '------------------------------
        Dim RepCountCmd As OleDb.OleDbCommand
        ' OleDb binds "?" placeholders by position, so the parameters must be added in the same
        ' order as they appear in the query.
        RepCountCmd = New OleDb.OleDbCommand("Select count(*) from Reports where parent = ? and Rate like ?", DBConnection)
        RepCountCmd.Parameters.Clear()
        RepCountCmd.Parameters.AddWithValue("parent", parentText)
        ' The leading wildcard makes this a suffix match, so for E8 the pattern "%CS" matches any
        ' Rate ending in CS.
        RepCountCmd.Parameters.AddWithValue("Rate", "%" & GradeSymbol)

        Dim RepCount As Integer = CInt(RepCountCmd.ExecuteScalar())

        DBConnection.Close()
        DBConnection.Dispose()

        Return RepCount

    End Function

End Module
