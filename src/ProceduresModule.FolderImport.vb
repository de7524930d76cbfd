Imports System.Data.OleDb
Imports System.Math

Partial Module ProceduresModule

    '=================================================================
    Public Sub SubImportFolder(ByVal folderID As String)
        '-----------------------------------------------------------------
        Dim ConnectionStringBuilder As OleDbConnectionStringBuilder
        ' Holds the import database connection. It is opened before the Try and closed in the
        ' outer Finally after the reader, and it stays open for the whole copy because the reader
        ' depends on it.
        Dim connection As OleDbConnection
        ' One command object serves two queries. It first runs the select against the import
        ' database, and later runs the max(folderID) query after its Connection is switched to the
        ' working database.
        Dim command As OleDbCommand
        ' The reader holds the single source row. Every optional block below reads fields from it,
        ' so it must stay open until the insert command has all its parameters. It is closed only
        ' in the outer Finally.
        Dim reader As OleDbDataReader

        ' With no working database path set, nothing is opened and nothing changes.
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub

        ' The import database is the source. The same builder variable is later repointed at the
        ' working database.
        ConnectionStringBuilder = AddDataDBImportPath
        ' This runs on the import builder before its ConnectionString is read on the next line.
        ' Any change it makes to the builder has to happen first, or it will not reach the import
        ' connection.
        AddDBProvider(ConnectionStringBuilder)
        connection = New OleDbConnection(ConnectionStringBuilder.ConnectionString)

        ' Open sits outside the Try. If the import database cannot be opened, the exception goes
        ' straight to the caller, and no reader exists yet that would need closing.
        connection.Open()

        ' OLE DB binds "?" placeholders by position, not by name. The parameter name given to
        ' AddWithValue is only a label.
        command = New OleDbCommand("Select * from Folders where FolderID = ? ", connection)
        ' A newly created command has an empty collection. After this call, the parameter added
        ' next is the only one, matching the single "?" in the select.
        command.Parameters.Clear()
        ' folderID arrives as text and is trimmed and converted to Integer, so " 42 " queries
        ' FolderID 42. Text that cannot convert, such as "" or "abc", throws here, before the
        ' reader is created and before the Try is entered.
        command.Parameters.AddWithValue("FolderID", CInt(Trim(folderID)))

        ' This reader keeps the import connection busy until it is closed at the end, which is why
        ' the insert opens its own connection.
        reader = command.ExecuteReader()
        ' From here on, the outer Finally closes the reader and the import connection in every
        ' case: when the copy succeeds, when no row is found, or when it throws part way.
        Try

        ' The import connection string is already fixed in the open connection, so the builder can
        ' be reused for the working database.
        ConnectionStringBuilder = AddDataSourceDBPath
        ' The same ordering applies as for the import builder. This must run before
        ' ConnectionString is read when connection1 is created inside the branch.
        AddDBProvider(ConnectionStringBuilder)
        ' If no row matches, nothing is inserted and tbImportTag keeps its previous text.
        If reader.HasRows Then
            'select Folder table

            reader.Read()

            ' connection1 is the working database connection. It exists only while a source row is
            ' being copied, and both the insert and the max query run on it.
            Dim connection1 As New OleDbConnection(ConnectionStringBuilder.ConnectionString)
            ' If this Open throws, connection1's own Try has not been entered yet. Only the outer
            ' Finally runs, closing the reader and the import connection.
            connection1.Open()
            ' The inner Finally pairs with this Try, so connection1 is closed even when building
            ' the parameters or running the insert throws.
            Try
            ' The column list in CommandText and the placeholder list in values are built side by
            ' side. Every block below appends one column name, one "?" and one parameter, in that
            ' order. Changing one of the three without the others shifts every later value into
            ' the wrong column.
            Dim command1 As New OleDbCommand("INSERT into Folders (", connection1)
            ' values collects the placeholder list in step with CommandText. It begins with
            ' "values(" and gets its closing parenthesis only when the two halves are joined after
            ' the last optional block.
            Dim values As String = "values("

            command1.Parameters.Clear()

            ' Parent and FolderName are always sent. A DBNull FolderName is passed through as
            ' DBNull.
            command1.CommandText += "Parent, FolderName "
            ' These two placeholders pair with the Parent and FolderName parameters added on the
            ' next lines, in that order, and every optional block appends after them. The Parent
            ' value needs a node to be selected in tvFolders. With none selected, reading its Tag
            ' throws before the insert runs, and both Finally blocks still close what is open.
            values += "?, ?"
            ' The copy's parent is the Tag of the node selected now, not the Parent stored in the
            ' import row.
            command1.Parameters.AddWithValue("Parent", NF_Main.tvFolders.SelectedNode.Tag)
            ' The reader value is handed over as an object, so AddWithValue infers the OLE DB type
            ' from what the import column holds, not from the working column's declared type.
            command1.Parameters.AddWithValue("FolderName", reader("FolderName"))

            ' Each block below repeats this test. The value must not be DBNull, and its string
            ' form must have length above zero. Length is measured before trimming, so a single
            ' space " " is copied, while "" is skipped. Numbers, dates and booleans pass whenever
            ' they are not DBNull, because their string form is never empty.
            If Not IsDBNull(reader("FullName")) Then
                ' Visual Basic's Trim returns "" rather than Nothing when given Nothing, so this
                ' middle test is true for any value that reaches it. Only the DBNull test above
                ' and the length test below decide whether a field is copied.
                If Trim(CType(reader("FullName"), String)) IsNot Nothing Then
                    ' The field is converted to String only for this test. A value with no String
                    ' conversion, such as binary data, throws here, and the copy stops before the
                    ' insert with both Finally blocks still running.
                    If Len(CType(reader("FullName"), String)) > 0 Then
                        command1.CommandText += ", Fullname"
                        values += ", ?"
                        ' The parameter gets the field's original object, not the String form used
                        ' in the tests, so a numeric or date column keeps its type when it is
                        ' written.
                        command1.Parameters.AddWithValue("FullName", reader("FullName"))
                    End If
                End If
            End If

            ' A numeric zero is copied. CType(0, String) gives "0", which has length 1, so the
            ' test passes and the working row receives 0.
            If Not IsDBNull(reader("Rate")) Then
                If Trim(CType(reader("Rate"), String)) IsNot Nothing Then
                    If Len(CType(reader("Rate"), String)) > 0 Then
                        ' Columns left out of the list are not named in the INSERT, so the working
                        ' table fills them with its own column defaults. A DBNull Rate therefore
                        ' leaves Rate to that default instead of writing it explicitly.
                        command1.CommandText += ", Rate"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Rate", reader("Rate"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Desig")) Then
                If Trim(CType(reader("Desig"), String)) IsNot Nothing Then
                    If Len(CType(reader("Desig"), String)) > 0 Then
                        ' Each optional column is preceded by ", ", so the list never opens with a
                        ' comma. The fixed FolderName entry guarantees there is always something
                        ' in front of it.
                        command1.CommandText += ", Desig"
                        values += ", ?"
                        ' The reader is looked up as "desig" here and as "Desig" in the test
                        ' above. OleDbDataReader falls back to a case-insensitive name match, so
                        ' both reach the same column.
                        command1.Parameters.AddWithValue("Desig", reader("desig"))
                    End If
                End If
            End If

            ' SSN is copied exactly as read, with no trimming or length cut. Only DateCounseled
            ' and Counseler further down are reshaped before they are sent.
            If Not IsDBNull(reader("SSN")) Then
                If Trim(CType(reader("SSN"), String)) IsNot Nothing Then
                    If Len(CType(reader("SSN"), String)) > 0 Then
                        command1.CommandText += ", SSN"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SSN", reader("SSN"))
                    End If
                End If
            End If

            ' If Active holds a Boolean, False converts to "False", which has length 5. A False
            ' value therefore passes the test and is written, the same as True.
            If Not IsDBNull(reader("Active")) Then
                If Trim(CType(reader("Active"), String)) IsNot Nothing Then
                    If Len(CType(reader("Active"), String)) > 0 Then
                        command1.CommandText += ", Active"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Active", reader("active"))
                    End If
                End If
            End If

            ' The blocks run in a fixed sequence. With every field filled, TAR's placeholder falls
            ' after Active's and before Inactive's. A skipped field simply drops out and leaves no
            ' gap in either list.
            If Not IsDBNull(reader("TAR")) Then
                If Trim(CType(reader("TAR"), String)) IsNot Nothing Then
                    If Len(CType(reader("TAR"), String)) > 0 Then
                        command1.CommandText += ", TAR"
                        values += ", ?"
                        command1.Parameters.AddWithValue("TAR", reader("tar"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Inactive")) Then
                If Trim(CType(reader("Inactive"), String)) IsNot Nothing Then
                    If Len(CType(reader("Inactive"), String)) > 0 Then
                        command1.CommandText += ", Inactive"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Inactive", reader("inactive"))
                    End If
                End If
            End If

            ' Skipped blocks shift later positions. If only FullName and ATADSW are present, the
            ' statement lists Parent, FolderName, Fullname, ATADSW with four "?" and four
            ' parameters, and ATADSW is bound to the fourth.
            If Not IsDBNull(reader("ATADSW")) Then
                If Trim(CType(reader("ATADSW"), String)) IsNot Nothing Then
                    If Len(CType(reader("ATADSW"), String)) > 0 Then
                        command1.CommandText += ", ATADSW"
                        values += ", ?"
                        command1.Parameters.AddWithValue("ATADSW", reader("atadsw"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("UIC")) Then
                If Trim(CType(reader("UIC"), String)) IsNot Nothing Then
                    If Len(CType(reader("UIC"), String)) > 0 Then
                        command1.CommandText += ", UIC"
                        values += ", ?"
                        command1.Parameters.AddWithValue("UIC", reader("uic"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("ShipStation")) Then
                If Trim(CType(reader("ShipStation"), String)) IsNot Nothing Then
                    If Len(CType(reader("ShipStation"), String)) > 0 Then
                        command1.CommandText += ", ShipStation"
                        values += ", ?"
                        command1.Parameters.AddWithValue("ShipStation", reader("shipstation"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("PromotionStatus")) Then
                If Trim(CType(reader("PromotionStatus"), String)) IsNot Nothing Then
                    If Len(CType(reader("PromotionStatus"), String)) > 0 Then
                        command1.CommandText += ", PromotionStatus"
                        values += ", ?"
                        command1.Parameters.AddWithValue("PromotionStatus", reader("PromotionStatus"))
                    End If
                End If
            End If

            ' If DateReported holds a Date, the test sees its text form from the String
            ' conversion, but the parameter still carries the Date value itself.
            If Not IsDBNull(reader("DateReported")) Then
                If Trim(CType(reader("DateReported"), String)) IsNot Nothing Then
                    If Len(CType(reader("DateReported"), String)) > 0 Then
                        command1.CommandText += ", DateReported"
                        values += ", ?"
                        command1.Parameters.AddWithValue("DateReported", reader("datereported"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Periodic")) Then
                If Trim(CType(reader("Periodic"), String)) IsNot Nothing Then
                    If Len(CType(reader("Periodic"), String)) > 0 Then
                        command1.CommandText += ", Periodic"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Periodic", reader("periodic"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("DetInd")) Then
                If Trim(CType(reader("DetInd"), String)) IsNot Nothing Then
                    If Len(CType(reader("DetInd"), String)) > 0 Then
                        command1.CommandText += ", DetInd"
                        values += ", ?"
                        command1.Parameters.AddWithValue("DetInd", reader("detind"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Frocking")) Then
                If Trim(CType(reader("Frocking"), String)) IsNot Nothing Then
                    If Len(CType(reader("Frocking"), String)) > 0 Then
                        command1.CommandText += ", Frocking"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Frocking", reader("frocking"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Special")) Then
                If Trim(CType(reader("Special"), String)) IsNot Nothing Then
                    If Len(CType(reader("Special"), String)) > 0 Then
                        command1.CommandText += ", Special"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Special", reader("special"))
                    End If
                End If
            End If

            ' FromDate and ToDate are tested independently. A row with a FromDate and a DBNull
            ' ToDate writes only FromDate, and ToDate is left to the working column's default.
            If Not IsDBNull(reader("FromDate")) Then
                If Trim(CType(reader("FromDate"), String)) IsNot Nothing Then
                    If Len(CType(reader("FromDate"), String)) > 0 Then
                        command1.CommandText += ", FromDate"
                        values += ", ?"
                        ' The lower-case parameter name has no effect, since binding is
                        ' positional.
                        command1.Parameters.AddWithValue("fromdate", reader("fromdate"))
                    End If
                End If
            End If

            ' ToDate follows the same rule on its own, and its presence does not depend on
            ' FromDate.
            If Not IsDBNull(reader("ToDate")) Then
                If Trim(CType(reader("ToDate"), String)) IsNot Nothing Then
                    If Len(CType(reader("ToDate"), String)) > 0 Then
                        command1.CommandText += ", ToDate"
                        values += ", ?"
                        command1.Parameters.AddWithValue("todate", reader("todate"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("NOB")) Then
                If Trim(CType(reader("NOB"), String)) IsNot Nothing Then
                    If Len(CType(reader("NOB"), String)) > 0 Then
                        command1.CommandText += ", NOB"
                        values += ", ?"
                        command1.Parameters.AddWithValue("NOB", reader("nob"))
                    End If
                End If
            End If

            ' Regular and Concurrent are separate columns with separate tests, so the copy can
            ' carry both, one or neither, exactly as in the import row.
            If Not IsDBNull(reader("Regular")) Then
                If Trim(CType(reader("Regular"), String)) IsNot Nothing Then
                    If Len(CType(reader("Regular"), String)) > 0 Then
                        command1.CommandText += ", Regular"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Regular", reader("regular"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Concurrent")) Then
                If Trim(CType(reader("Concurrent"), String)) IsNot Nothing Then
                    If Len(CType(reader("Concurrent"), String)) > 0 Then
                        command1.CommandText += ", Concurrent"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Concurrent", reader("concurrent"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("OpsCdr")) Then
                If Trim(CType(reader("OpsCdr"), String)) IsNot Nothing Then
                    If Len(CType(reader("OpsCdr"), String)) > 0 Then
                        command1.CommandText += ", OpsCdr"
                        values += ", ?"
                        command1.Parameters.AddWithValue("OpsCdr", reader("opscdr"))
                    End If
                End If
            End If

            ' PhysicalReadiness is read under the same spelling in the test and in the parameter,
            ' so the value sent is taken from the very lookup that passed the test.
            If Not IsDBNull(reader("PhysicalReadiness")) Then
                If Trim(CType(reader("PhysicalReadiness"), String)) IsNot Nothing Then
                    If Len(CType(reader("PhysicalReadiness"), String)) > 0 Then
                        command1.CommandText += ", PhysicalReadiness"
                        values += ", ?"
                        command1.Parameters.AddWithValue("PhysicalReadiness", reader("PhysicalReadiness"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("BilletSubcat")) Then
                If Trim(CType(reader("BilletSubcat"), String)) IsNot Nothing Then
                    If Len(CType(reader("BilletSubcat"), String)) > 0 Then
                        command1.CommandText += ", BilletSubcat"
                        values += ", ?"
                        command1.Parameters.AddWithValue("BilletSubcat", reader("BilletSubcat"))
                    End If
                End If
            End If

            ' The reporting senior fields from here through RSSSN are each optional on their own,
            ' so a partly filled set copies only the filled fields.
            If Not IsDBNull(reader("ReportingSenior")) Then
                If Trim(CType(reader("ReportingSenior"), String)) IsNot Nothing Then
                    If Len(CType(reader("ReportingSenior"), String)) > 0 Then
                        command1.CommandText += ", ReportingSenior"
                        values += ", ?"
                        command1.Parameters.AddWithValue("ReportingSenior", reader("ReportingSenior"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("RSGrade")) Then
                If Trim(CType(reader("RSGrade"), String)) IsNot Nothing Then
                    If Len(CType(reader("RSGrade"), String)) > 0 Then
                        command1.CommandText += ", RSGrade"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RSGrade", reader("RSGrade"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("RSDesig")) Then
                If Trim(CType(reader("RSDesig"), String)) IsNot Nothing Then
                    If Len(CType(reader("RSDesig"), String)) > 0 Then
                        command1.CommandText += ", RSDesig"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RSDesig", reader("RSDesig"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("RSTitle")) Then
                If Trim(CType(reader("RSTitle"), String)) IsNot Nothing Then
                    If Len(CType(reader("RSTitle"), String)) > 0 Then
                        command1.CommandText += ", RSTitle"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RSTitle", reader("RSTitle"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("RSUIC")) Then
                If Trim(CType(reader("RSUIC"), String)) IsNot Nothing Then
                    If Len(CType(reader("RSUIC"), String)) > 0 Then
                        command1.CommandText += ", RSUIC"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RSUIC", reader("RSUIC"))
                    End If
                End If
            End If

            ' RSSSN, like SSN, is sent unchanged, with no trimming or length limit.
            If Not IsDBNull(reader("RSSSN")) Then
                If Trim(CType(reader("RSSSN"), String)) IsNot Nothing Then
                    If Len(CType(reader("RSSSN"), String)) > 0 Then
                        command1.CommandText += ", RSSSN"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RSSSN", reader("RSSSN"))
                    End If
                End If
            End If

            ' Achievements is passed whole and a long text value is not shortened here, so any
            ' size limit is the working column's.
            If Not IsDBNull(reader("Achievements")) Then
                If Trim(CType(reader("Achievements"), String)) IsNot Nothing Then
                    If Len(CType(reader("Achievements"), String)) > 0 Then
                        command1.CommandText += ", Achievements"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Achievements", reader("Achievements"))
                    End If
                End If
            End If

            ' PrimaryDuty and Duties are sent as read, without trimming, so leading or trailing
            ' spaces in the import row reach the working row.
            If Not IsDBNull(reader("PrimaryDuty")) Then
                If Trim(CType(reader("PrimaryDuty"), String)) IsNot Nothing Then
                    If Len(CType(reader("PrimaryDuty"), String)) > 0 Then
                        command1.CommandText += ", PrimaryDuty"
                        values += ", ?"
                        command1.Parameters.AddWithValue("PrimaryDuty", reader("PrimaryDuty"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Duties")) Then
                If Trim(CType(reader("Duties"), String)) IsNot Nothing Then
                    If Len(CType(reader("Duties"), String)) > 0 Then
                        command1.CommandText += ", Duties"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Duties", reader("Duties"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("DateCounseled")) Then
                If Trim(CType(reader("DateCounseled"), String)) IsNot Nothing Then
                    If Len(CType(reader("DateCounseled"), String)) > 0 Then
                        ' The column name and placeholder for DateCounseled are added exactly as
                        ' in the other blocks. Only the value differs: it is a String after Trim
                        ' and Left, not the original field object.
                        command1.CommandText += ", DateCounseled"
                        values += ", ?"
                        ' DateCounseled is trimmed and cut to its first 8 characters, so "
                        ' 20231015X" becomes "20231015". The presence test above uses the
                        ' untrimmed length, so an all-space value passes it and is sent as "".
                        command1.Parameters.AddWithValue("DateCounseled", Left(Trim(CType(reader("DateCounseled"), String)), 8))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Counseler")) Then
                If Trim(CType(reader("Counseler"), String)) IsNot Nothing Then
                    ' As with DateCounseled, the length test here sees the untrimmed value, so "
                    ' " passes and is sent as "" once trimmed.
                    If Len(CType(reader("Counseler"), String)) > 0 Then
                        command1.CommandText += ", Counseler"
                        values += ", ?"
                        ' Counseler is trimmed and cut to at most 20 characters. A 25-character
                        ' name keeps only its first 20.
                        command1.Parameters.AddWithValue("Counseler", Left(Trim(CType(reader("Counseler"), String)), 20))
                    End If
                End If
            End If

            ' The blocks from LEAD through PA all follow the same three-step pattern. Adding
            ' another field means copying a whole block, so that its column name, placeholder and
            ' parameter stay together.
            If Not IsDBNull(reader("LEAD")) Then
                If Trim(CType(reader("LEAD"), String)) IsNot Nothing Then
                    If Len(CType(reader("LEAD"), String)) > 0 Then
                        command1.CommandText += ", LEAD"
                        values += ", ?"
                        command1.Parameters.AddWithValue("LEAD", reader("lead"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("TAC")) Then
                If Trim(CType(reader("TAC"), String)) IsNot Nothing Then
                    If Len(CType(reader("TAC"), String)) > 0 Then
                        command1.CommandText += ", TAC"
                        values += ", ?"
                        command1.Parameters.AddWithValue("TAC", reader("tac"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("PROF")) Then
                If Trim(CType(reader("PROF"), String)) IsNot Nothing Then
                    If Len(CType(reader("PROF"), String)) > 0 Then
                        command1.CommandText += ", PROF"
                        values += ", ?"
                        command1.Parameters.AddWithValue("PROF", reader("prof"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("MIS")) Then
                If Trim(CType(reader("MIS"), String)) IsNot Nothing Then
                    If Len(CType(reader("MIS"), String)) > 0 Then
                        command1.CommandText += ", MIS"
                        values += ", ?"
                        command1.Parameters.AddWithValue("MIS", reader("mis"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("EO")) Then
                If Trim(CType(reader("EO"), String)) IsNot Nothing Then
                    If Len(CType(reader("EO"), String)) > 0 Then
                        command1.CommandText += ", EO"
                        values += ", ?"
                        command1.Parameters.AddWithValue("EO", reader("eo"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("TEAM")) Then
                If Trim(CType(reader("TEAM"), String)) IsNot Nothing Then
                    If Len(CType(reader("TEAM"), String)) > 0 Then
                        command1.CommandText += ", TEAM"
                        values += ", ?"
                        command1.Parameters.AddWithValue("TEAM", reader("team"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("MIL")) Then
                If Trim(CType(reader("MIL"), String)) IsNot Nothing Then
                    If Len(CType(reader("MIL"), String)) > 0 Then
                        command1.CommandText += ", MIL"
                        values += ", ?"
                        command1.Parameters.AddWithValue("MIL", reader("mil"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("QUAL")) Then
                If Trim(CType(reader("QUAL"), String)) IsNot Nothing Then
                    If Len(CType(reader("QUAL"), String)) > 0 Then
                        command1.CommandText += ", QUAL"
                        values += ", ?"
                        command1.Parameters.AddWithValue("QUAL", reader("qual"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("PA")) Then
                If Trim(CType(reader("PA"), String)) IsNot Nothing Then
                    If Len(CType(reader("PA"), String)) > 0 Then
                        command1.CommandText += ", PA"
                        values += ", ?"
                        command1.Parameters.AddWithValue("PA", reader("pa"))
                    End If
                End If
            End If

            ' RecommendA and RecommendB are independent. Either, both or neither may be copied,
            ' depending on which is non-null and non-empty.
            If Not IsDBNull(reader("RecommendA")) Then
                If Trim(CType(reader("RecommendA"), String)) IsNot Nothing Then
                    If Len(CType(reader("RecommendA"), String)) > 0 Then
                        command1.CommandText += ", RecommendA"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RecommendA", reader("RecommendA"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("RecommendB")) Then
                If Trim(CType(reader("RecommendB"), String)) IsNot Nothing Then
                    If Len(CType(reader("RecommendB"), String)) > 0 Then
                        command1.CommandText += ", RecommendB"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RecommendB", reader("RecommendB"))
                    End If
                End If
            End If

            ' Rater and RaterDate are tested separately, so a rater can be copied without a date,
            ' and a date without a rater.
            If Not IsDBNull(reader("Rater")) Then
                If Trim(CType(reader("Rater"), String)) IsNot Nothing Then
                    If Len(CType(reader("Rater"), String)) > 0 Then
                        command1.CommandText += ", Rater"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Rater", reader("Rater"))
                    End If
                End If
            End If

            ' RaterDate is passed as its original object, not cut to 8 characters as DateCounseled
            ' is.
            If Not IsDBNull(reader("RaterDate")) Then
                If Trim(CType(reader("RaterDate"), String)) IsNot Nothing Then
                    If Len(CType(reader("RaterDate"), String)) > 0 Then
                        command1.CommandText += ", RaterDate"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RaterDate", reader("RaterDate"))
                    End If
                End If
            End If

            ' A Comments value of a single space has length 1 and is copied unchanged, since only
            ' DateCounseled and Counseler are trimmed before they are sent.
            If Not IsDBNull(reader("Comments")) Then
                If Trim(CType(reader("Comments"), String)) IsNot Nothing Then
                    If Len(CType(reader("Comments"), String)) > 0 Then
                        command1.CommandText += ", Comments"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Comments", reader("Comments"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("Qualifications")) Then
                If Trim(CType(reader("Qualifications"), String)) IsNot Nothing Then
                    If Len(CType(reader("Qualifications"), String)) > 0 Then
                        command1.CommandText += ", Qualifications"
                        values += ", ?"
                        command1.Parameters.AddWithValue("Qualifications", reader("Qualifications"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("PromotionRecom")) Then
                If Trim(CType(reader("PromotionRecom"), String)) IsNot Nothing Then
                    If Len(CType(reader("PromotionRecom"), String)) > 0 Then
                        command1.CommandText += ", PromotionRecom"
                        values += ", ?"
                        command1.Parameters.AddWithValue("PromotionRecom", reader("PromotionRecom"))
                    End If
                End If
            End If

            ' RetentionYes and RetentionNo, and StatementYes and StatementNo below, are each
            ' tested alone, so the copy keeps whatever combination the import row holds.
            If Not IsDBNull(reader("RetentionYes")) Then
                If Trim(CType(reader("RetentionYes"), String)) IsNot Nothing Then
                    If Len(CType(reader("RetentionYes"), String)) > 0 Then
                        command1.CommandText += ", RetentionYes"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RetentionYes", reader("retentionyes"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("RetentionNo")) Then
                If Trim(CType(reader("RetentionNo"), String)) IsNot Nothing Then
                    If Len(CType(reader("RetentionNo"), String)) > 0 Then
                        command1.CommandText += ", RetentionNo"
                        values += ", ?"
                        command1.Parameters.AddWithValue("RetentionNo", reader("retentionno"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("StatementYes")) Then
                If Trim(CType(reader("StatementYes"), String)) IsNot Nothing Then
                    If Len(CType(reader("StatementYes"), String)) > 0 Then
                        command1.CommandText += ", StatementYes"
                        values += ", ?"
                        command1.Parameters.AddWithValue("StatementYes", reader("statementyes"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("StatementNo")) Then
                If Trim(CType(reader("StatementNo"), String)) IsNot Nothing Then
                    If Len(CType(reader("StatementNo"), String)) > 0 Then
                        command1.CommandText += ", StatementNo"
                        values += ", ?"
                        command1.Parameters.AddWithValue("StatementNo", reader("statementno"))
                    End If
                End If
            End If

            ' The five Summary fields are copied one by one under the same rule, and a DBNull in
            ' one does not stop the others from being copied.
            If Not IsDBNull(reader("SummarySP")) Then
                If Trim(CType(reader("SummarySP"), String)) IsNot Nothing Then
                    If Len(CType(reader("SummarySP"), String)) > 0 Then
                        command1.CommandText += ", SummarySP"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SummarySP", reader("SummarySP"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("SummaryProg")) Then
                If Trim(CType(reader("SummaryProg"), String)) IsNot Nothing Then
                    If Len(CType(reader("SummaryProg"), String)) > 0 Then
                        command1.CommandText += ", SummaryProg"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SummaryProg", reader("SummaryProg"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("SummaryProm")) Then
                If Trim(CType(reader("SummaryProm"), String)) IsNot Nothing Then
                    If Len(CType(reader("SummaryProm"), String)) > 0 Then
                        command1.CommandText += ", SummaryProm"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SummaryProm", reader("SummaryProm"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("SummaryMP")) Then
                If Trim(CType(reader("SummaryMP"), String)) IsNot Nothing Then
                    If Len(CType(reader("SummaryMP"), String)) > 0 Then
                        command1.CommandText += ", SummaryMP"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SummaryMP", reader("SummaryMP"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("SummaryEP")) Then
                If Trim(CType(reader("SummaryEP"), String)) IsNot Nothing Then
                    If Len(CType(reader("SummaryEP"), String)) > 0 Then
                        command1.CommandText += ", SummaryEP"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SummaryEP", reader("SummaryEP"))
                    End If
                End If
            End If

            ' rsaddress is written in lower case in the column list. It still has to name a column
            ' of the working Folders table, or the insert fails.
            If Not IsDBNull(reader("rsaddress")) Then
                If Trim(CType(reader("rsaddress"), String)) IsNot Nothing Then
                    If Len(CType(reader("rsaddress"), String)) > 0 Then
                        command1.CommandText += ", rsaddress"
                        values += ", ?"
                        command1.Parameters.AddWithValue("rsaddress", reader("rsaddress"))
                    End If
                End If
            End If

            ' SeniorRater and SeniorRaterDate are likewise independent of each other and of Rater
            ' and RaterDate.
            If Not IsDBNull(reader("SeniorRater")) Then
                If Trim(CType(reader("SeniorRater"), String)) IsNot Nothing Then
                    If Len(CType(reader("SeniorRater"), String)) > 0 Then
                        command1.CommandText += ", SeniorRater"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SeniorRater", reader("SeniorRater"))
                    End If
                End If
            End If

            If Not IsDBNull(reader("SeniorRaterDate")) Then
                If Trim(CType(reader("SeniorRaterDate"), String)) IsNot Nothing Then
                    If Len(CType(reader("SeniorRaterDate"), String)) > 0 Then
                        command1.CommandText += ", SeniorRaterDate"
                        values += ", ?"
                        command1.Parameters.AddWithValue("SeniorRaterDate", reader("SeniorRaterDate"))
                    End If
                End If
            End If


            ' AutoSummary is the last optional block. When present, its "?" is the final
            ' placeholder before the closing parenthesis added below.
            If Not IsDBNull(reader("AutoSummary")) Then
                If Trim(CType(reader("AutoSummary"), String)) IsNot Nothing Then
                    If Len(CType(reader("AutoSummary"), String)) > 0 Then
                        command1.CommandText += ", AutoSummary"
                        values += ", ?"
                        command1.Parameters.AddWithValue("AutoSummary", reader("AutoSummary"))
                    End If
                End If
            End If

            ' Both lists are closed and joined into one statement. With only the two fixed columns
            ' it reads "INSERT into Folders (Parent, FolderName ) values(?, ?) ". With k optional
            ' columns there are 2 + k columns, 2 + k placeholders and 2 + k parameters.
            command1.CommandText += ") " + values + ") "
            ' ExecuteNonQuery throws if a listed column is missing from the working table or a
            ' value does not fit its column. In that case no working row is added, the tag text is
            ' not updated, and both Finally blocks still run.
            command1.ExecuteNonQuery()

            ' The first command object is reused against the working database. The import reader
            ' is still open on the other connection.
            command.Connection = connection1

            ' The new folder's number is taken as the highest FolderID in the working table. This
            ' depends on the row just inserted holding the largest FolderID.
            command.CommandText = "Select max(folderID) from Folders"
            ' ExecuteScalar returns the maximum as a number, and CType turns it into text, so 57
            ' becomes "57". The If operator turns a Nothing result into "".
            NF_Import.tbImportTag.Text = If(CType(command.ExecuteScalar(), String), "")

            Finally
            ' The working connection closes here, inside the branch, because it is only opened
            ' when a row was found.
            connection1.Close()
            End Try
        End If

        Finally
        ' The reader is closed before its connection. The import connection is closed whether or
        ' not a row was copied.
        reader.Close()
        ' The reader is closed on the line above, which frees this connection for Close. This runs
        ' whether or not a row was found and whether or not connection1 was ever opened.
        connection.Close()
        End Try
    End Sub

End Module
