Imports BELREBEX.DatesGeneral
Imports BELREBEX.IdentifySettings
Imports System.Data.OleDb

Partial Module ProceduresModule

#Region "Export Procedures"

    ''' <summary>
    ''' Copies the report whose ReportID matches rptId from the working database into the Reports
    ''' table of the file at dbPath. Only fields that hold a value are written, a few text fields
    ''' are cut to fixed lengths, and the copy is placed under a fixed parent and marked as not
    ''' validated.
    ''' </summary>
    Public Sub SubExportReport(ByVal rptId As String, ByVal dbPath As String)

        ' Without a working database path there is nothing to read from, so the call returns
        ' without touching dbPath. Len of an unset setting is 0, so that case returns here too.
        If Len(My.Settings.DBPath) <= 0 Then
            ' Returning here comes before any connection, command or reader is created, so this
            ' path leaves nothing open and neither Try block below is entered.
            Return
        End If

        ' One builder variable serves both databases in turn. The source connection copies its
        ' connection string when it is created, so pointing the variable at the destination
        ' builder later does not change the open source connection.
        Dim tmpConBldr As OleDbConnectionStringBuilder

        ' The source connection is built from the application's own database path. The destination
        ' connection is built separately from dbPath further down.
        tmpConBldr = AddDataSourceDBPath
        ' AddDBProvider runs before ConnectionString is read for the new connection, so whatever
        ' it sets on the builder is part of the string the source connection uses. Calling it
        ' after the connection was created would not reach that connection.
        AddDBProvider(tmpConBldr)

        ' This connection carries only the select and its reader. The insert goes through a second
        ' connection, so the reader can stay open here while the destination row is written.
        Dim reportConn As OleDbConnection
        reportConn = New OleDbConnection(tmpConBldr.ConnectionString)
        ' The connection must be open before ExecuteReader below, which throws on a closed
        ' connection.
        reportConn.Open()

        ' Select * brings every source column into the row, and each optional block below reads
        ' its field from it by name. A name the blocks ask for but the source table lacks makes
        ' that Item lookup throw instead of being skipped, so the source Reports table must hold
        ' every listed name.
        Dim reportCmd As OleDbCommand
        ' ReportID is bound through a positional ? placeholder. The name passed to AddWithValue
        ' plays no part in matching.
        reportCmd = New OleDbCommand("Select * from Reports where ReportID = ? ", reportConn)
        ' Clearing before the single ID value leaves the command with exactly one parameter for
        ' its one placeholder.
        reportCmd.Parameters.Clear()
        ' After trimming, rptId must hold a number. CInt throws on anything else and rounds a
        ' fraction to the nearest whole number, halves to even: 3.5 gives 4, 2.5 gives 2.
        reportCmd.Parameters.AddWithValue("ReportID", CInt(Trim(rptId)))
        ' While reportDR is open it holds reportConn for itself. Nothing else runs on the source
        ' connection until the outer Finally closes the reader.
        Dim reportDR As OleDbDataReader
        ' Running the select does not move to a row yet. HasRows and Read below decide whether
        ' anything is copied.
        reportDR = reportCmd.ExecuteReader
        ' The outer Try starts once the reader exists, so its Finally closes both the reader and
        ' the source connection on every later path: a copied row, no matching row, or an
        ' exception from the destination side.
        Try

        ' Declared without a value because the command is built only when a source row exists.
        ' Nothing outside that branch touches it.
        Dim reportInsertCmd As OleDbCommand
        ' Assigned only inside the HasRows branch, right before the inner Try whose Finally closes
        ' it, so that Close always acts on a connection that was created and opened.
        Dim reportInsertConn As OleDbConnection

        ' The destination settings are prepared before the row check, but the destination file is
        ' opened only when a source row exists. If no row matches, nothing is written and no error
        ' is raised.
        tmpConBldr = AddDataDBPath(dbPath)
        ' The destination builder passes through the same AddDBProvider step as the source
        ' builder, so the two connection strings are prepared the same way and differ in their
        ' path.
        AddDBProvider(tmpConBldr)

        ' HasRows is checked before Read, so an ID that matches no row ends the call with nothing
        ' written. The outer Finally still closes the reader and the source connection.
        If reportDR.HasRows Then

            ' Only the first row is read. Any further rows with the same ReportID are ignored.
            reportDR.Read()
            ' Built from the dbPath builder, so the new row goes into the file the caller named
            ' and never into the working database.
            reportInsertConn = New OleDbConnection(tmpConBldr.ConnectionString)
            ' If the destination cannot be opened, the exception passes through the outer Finally,
            ' which still closes the source reader and connection. The inner Finally does not run,
            ' because its Try has not started yet.
            reportInsertConn.Open()
            ' The inner Try begins only after the destination connection is open, so its Finally
            ' closes a connection that really was opened, whether building or running the insert
            ' succeeds or throws.
            Try

            ' The column list is built in CommandText and the placeholder list in Stmt, side by
            ' side. OleDb binds each ? by its position, not by the name given to AddWithValue. So
            ' every column added to the text must be followed by exactly one ", ?" in Stmt and
            ' exactly one parameter, in the same order. Adding, dropping or reordering any one of
            ' the three in a block shifts every later value into the wrong column.
            reportInsertCmd = New OleDbCommand("INSERT into Reports (", reportInsertConn)
            ' Stmt gathers the placeholder half of the statement on its own. It is joined to
            ' CommandText only at the end, after every column has been decided.
            Dim Stmt As String = "values("
            ' Clearing before the two fixed values keeps the parameter list in step with the
            ' placeholders in Stmt from the first one on.
            reportInsertCmd.Parameters.Clear()
            ' Parent and Reporttype are always the first two columns. The list is therefore never
            ' empty, and every optional block below can start its text with ", ".
            reportInsertCmd.CommandText += "Parent, Reporttype"
            ' After this line CommandText is "INSERT into Reports (Parent, Reporttype" and Stmt is
            ' "values(?, ?", one placeholder per fixed column.
            Stmt &= "?, ?"
            ' The copy does not keep the source record's parent. It is always placed under the
            ' fixed value "a 1" in the destination file.
            reportInsertCmd.Parameters.AddWithValue("Parent", "a 1")
            ' ReportType is copied as read, without the emptiness tests the other fields get. A
            ' null in the source goes through as a null parameter rather than being left out of
            ' the insert.
            reportInsertCmd.Parameters.AddWithValue("ReportType", reportDR.Item("reporttype"))

            ' Every optional field below follows this pattern. The IsDBNull test must come first,
            ' because Trim and CStr on a DBNull value throw InvalidCastException. A field that is
            ' null or has zero length is left out of both lists. The destination column then takes
            ' whatever default the destination table defines, not an empty value.
            If Not IsDBNull(reportDR.Item("FullName")) Then
                If Not (Trim(reportDR.Item("FullName")) Is Nothing) Then
                    ' The length is taken from the untrimmed value. A value made only of spaces
                    ' therefore counts as filled and is copied as it stands.
                    If Len(CStr(reportDR.Item("FullName"))) > 0 Then
                        ' The column text, its placeholder and its parameter are all added inside
                        ' the innermost If. A field that fails any test therefore adds none of the
                        ' three, and the three lists stay the same length.
                        reportInsertCmd.CommandText += ", Fullname"
                        ' With FullName filled, Stmt reads "values(?, ?, ?" after this line. Each
                        ' further filled field adds one more ", ?".
                        Stmt &= ", ?"
                        ' The value goes in as the reader returned it, so AddWithValue takes the
                        ' parameter type from that value's runtime type, not from the destination
                        ' column's definition.
                        reportInsertCmd.Parameters.AddWithValue("FullName", reportDR.Item("FullName"))
                    End If
                End If
            End If
            ' The name parts are tested and copied apart from FullName. A copy can therefore carry
            ' FullName without the parts, the parts without FullName, or both as they stand in the
            ' source, even when they do not agree.
            If Not IsDBNull(reportDR.Item("LastName")) Then
                If Not (Trim(reportDR.Item("LastName")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("LastName"))) > 0 Then
                        ' The leading comma always follows an earlier column, because Parent and
                        ' Reporttype open the list. With FullName skipped and LastName filled, the
                        ' text reads "INSERT into Reports (Parent, Reporttype, LastName" at this
                        ' point.
                        reportInsertCmd.CommandText += ", LastName"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("LastName", reportDR.Item("LastName"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("FirstName")) Then
                If Not (Trim(reportDR.Item("FirstName")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("FirstName"))) > 0 Then
                        reportInsertCmd.CommandText += ", FirstName"
                        ' When FullName and LastName are skipped but FirstName is filled,
                        ' FirstName binds to the third placeholder. A skipped field moves every
                        ' later value down one place in the text, in Stmt and in the parameters
                        ' together.
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("FirstName", reportDR.Item("FirstName"))
                    End If
                End If
            End If
            ' MI is copied whole whatever its length. Nothing here cuts it the way DateCounseled
            ' or rscity are cut further down.
            If Not IsDBNull(reportDR.Item("MI")) Then
                If Not (Trim(reportDR.Item("MI")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MI"))) > 0 Then
                        reportInsertCmd.CommandText += ", MI"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MI", reportDR.Item("MI"))
                    End If
                End If
            End If
            ' Suffix is the last of the name parts. A source row with only FullName filled gives a
            ' copy with no parts at all, since none are derived from FullName here.
            If Not IsDBNull(reportDR.Item("Suffix")) Then
                If Not (Trim(reportDR.Item("Suffix")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Suffix"))) > 0 Then
                        reportInsertCmd.CommandText += ", Suffix"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Suffix", reportDR.Item("Suffix"))
                    End If
                End If
            End If
            ' Rate, like most fields here, is copied without Trim, so leading and trailing spaces
            ' in the source value are kept in the copy.
            If Not IsDBNull(reportDR.Item("Rate")) Then
                If Not (Trim(reportDR.Item("Rate")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Rate"))) > 0 Then
                        reportInsertCmd.CommandText += ", Rate"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Rate", reportDR.Item("Rate"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Desig")) Then
                If Not (Trim(reportDR.Item("Desig")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Desig"))) > 0 Then
                        reportInsertCmd.CommandText += ", Desig"
                        Stmt &= ", ?"
                        ' The reader first looks a column up by exact name and then falls back to
                        ' a case-insensitive match. "desig" here reads the same column as "Desig"
                        ' in the tests above.
                        reportInsertCmd.Parameters.AddWithValue("Desig", reportDR.Item("desig"))
                    End If
                End If
            End If
            ' SSN is written exactly as stored, with no trimming, cutting or reformatting. RSSSN
            ' further down is treated the same way.
            If Not IsDBNull(reportDR.Item("SSN")) Then
                If Not (Trim(reportDR.Item("SSN")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SSN"))) > 0 Then
                        reportInsertCmd.CommandText += ", SSN"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SSN", reportDR.Item("SSN"))
                    End If
                End If
            End If
            ' For a column the reader returns as a number, date or boolean, CStr gives non-empty
            ' text. Any non-null value of such a column is copied, including 0 or False, and only
            ' null keeps it out of the insert.
            If Not IsDBNull(reportDR.Item("Active")) Then
                If Not (Trim(reportDR.Item("Active")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Active"))) > 0 Then
                        reportInsertCmd.CommandText += ", Active"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Active", reportDR.Item("active"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("TAR")) Then
                If Not (Trim(reportDR.Item("TAR")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TAR"))) > 0 Then
                        ' The column text decides which destination column gets the value, while
                        ' the lookup name only picks the source value. Here the text says TAR and
                        ' the lookup says tar, which the reader resolves to the same source
                        ' column.
                        reportInsertCmd.CommandText += ", TAR"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TAR", reportDR.Item("tar"))
                    End If
                End If
            End If
            ' Inactive is tested apart from Active, so a source row with both filled has both
            ' copied unchanged. Nothing here checks that they agree.
            If Not IsDBNull(reportDR.Item("Inactive")) Then
                If Not (Trim(reportDR.Item("Inactive")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Inactive"))) > 0 Then
                        reportInsertCmd.CommandText += ", Inactive"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Inactive", reportDR.Item("inactive"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("ATADSW")) Then
                If Not (Trim(reportDR.Item("ATADSW")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("ATADSW"))) > 0 Then
                        reportInsertCmd.CommandText += ", ATADSW"
                        Stmt &= ", ?"
                        ' When every optional field from FullName through Inactive is filled,
                        ' ATADSW is the twelfth optional value and so the fourteenth parameter,
                        ' after Parent and Reporttype.
                        reportInsertCmd.Parameters.AddWithValue("ATADSW", reportDR.Item("atadsw"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("UIC")) Then
                If Not (Trim(reportDR.Item("UIC")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("UIC"))) > 0 Then
                        ' UIC is tested on its own value only. RSUIC and rrsuic further down are
                        ' different columns with blocks of their own.
                        reportInsertCmd.CommandText += ", UIC"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("UIC", reportDR.Item("uic"))
                    End If
                End If
            End If
            ' ShipStation is copied untrimmed. Only the DateCounseled, Counseler, CounselerLN,
            ' rsaddress1, rsaddress2 and rscity values are trimmed before being written.
            If Not IsDBNull(reportDR.Item("ShipStation")) Then
                If Not (Trim(reportDR.Item("ShipStation")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("ShipStation"))) > 0 Then
                        reportInsertCmd.CommandText += ", ShipStation"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("ShipStation", reportDR.Item("shipstation"))
                    End If
                End If
            End If
            ' PromotionStatus and PromotionRecom further down are separate columns, each copied on
            ' its own test, so one can be written while the other keeps the destination default.
            If Not IsDBNull(reportDR.Item("PromotionStatus")) Then
                If Not (Trim(reportDR.Item("PromotionStatus")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PromotionStatus"))) > 0 Then
                        reportInsertCmd.CommandText += ", PromotionStatus"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PromotionStatus", reportDR.Item("PromotionStatus"))
                    End If
                End If
            End If
            ' DateReported is handed to AddWithValue as the reader returns it. CStr is used only
            ' in the length test, so if the source column holds dates, the destination receives a
            ' date value, not the text CStr made.
            If Not IsDBNull(reportDR.Item("DateReported")) Then
                If Not (Trim(reportDR.Item("DateReported")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("DateReported"))) > 0 Then
                        reportInsertCmd.CommandText += ", DateReported"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("DateReported", reportDR.Item("datereported"))
                    End If
                End If
            End If
            ' Periodic, Regular, Concurrent and Special each have their own test. The copy keeps
            ' whatever combination of them the source row holds, including all or none.
            If Not IsDBNull(reportDR.Item("Periodic")) Then
                If Not (Trim(reportDR.Item("Periodic")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Periodic"))) > 0 Then
                        reportInsertCmd.CommandText += ", Periodic"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Periodic", reportDR.Item("periodic"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("DetInd")) Then
                If Not (Trim(reportDR.Item("DetInd")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("DetInd"))) > 0 Then
                        reportInsertCmd.CommandText += ", DetInd"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("DetInd", reportDR.Item("detind"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Frocking")) Then
                If Not (Trim(reportDR.Item("Frocking")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Frocking"))) > 0 Then
                        reportInsertCmd.CommandText += ", Frocking"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Frocking", reportDR.Item("frocking"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Special")) Then
                If Not (Trim(reportDR.Item("Special")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Special"))) > 0 Then
                        reportInsertCmd.CommandText += ", Special"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Special", reportDR.Item("special"))
                    End If
                End If
            End If
            ' FromDate and ToDate are tested and copied independently, so one can be written while
            ' the other is left out.
            If Not IsDBNull(reportDR.Item("FromDate")) Then
                If Not (Trim(reportDR.Item("FromDate")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("FromDate"))) > 0 Then
                        reportInsertCmd.CommandText += ", FromDate"
                        Stmt &= ", ?"
                        ' The parameter name is lowercase while the column text is not. This has
                        ' no effect, since only the position of the parameter is used.
                        reportInsertCmd.Parameters.AddWithValue("fromdate", reportDR.Item("fromdate"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("ToDate")) Then
                If Not (Trim(reportDR.Item("ToDate")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("ToDate"))) > 0 Then
                        reportInsertCmd.CommandText += ", ToDate"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("todate", reportDR.Item("todate"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("NOB")) Then
                If Not (Trim(reportDR.Item("NOB")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("NOB"))) > 0 Then
                        reportInsertCmd.CommandText += ", NOB"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("NOB", reportDR.Item("nob"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Regular")) Then
                If Not (Trim(reportDR.Item("Regular")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Regular"))) > 0 Then
                        reportInsertCmd.CommandText += ", Regular"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Regular", reportDR.Item("regular"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Concurrent")) Then
                If Not (Trim(reportDR.Item("Concurrent")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Concurrent"))) > 0 Then
                        reportInsertCmd.CommandText += ", Concurrent"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Concurrent", reportDR.Item("concurrent"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("OpsCdr")) Then
                If Not (Trim(reportDR.Item("OpsCdr")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("OpsCdr"))) > 0 Then
                        reportInsertCmd.CommandText += ", OpsCdr"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("OpsCdr", reportDR.Item("opscdr"))
                    End If
                End If
            End If
            ' PhysicalReadiness, PhysicalReadiness2 and PhysicalReadinessDT are three separate
            ' blocks. Any one of them can be written while the others keep the destination
            ' default.
            If Not IsDBNull(reportDR.Item("PhysicalReadiness")) Then
                If Not (Trim(reportDR.Item("PhysicalReadiness")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PhysicalReadiness"))) > 0 Then
                        reportInsertCmd.CommandText += ", PhysicalReadiness"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PhysicalReadiness", reportDR.Item("PhysicalReadiness"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PhysicalReadiness2")) Then
                If Not (Trim(reportDR.Item("PhysicalReadiness2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PhysicalReadiness2"))) > 0 Then
                        reportInsertCmd.CommandText += ", PhysicalReadiness2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PhysicalReadiness2", reportDR.Item("PhysicalReadiness2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PhysicalReadinessDT")) Then
                If Not (Trim(reportDR.Item("PhysicalReadinessDT")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PhysicalReadinessDT"))) > 0 Then
                        reportInsertCmd.CommandText += ", PhysicalReadinessDT"
                        Stmt &= ", ?"
                        ' When every optional field is filled, PhysicalReadinessDT is the
                        ' twenty-ninth optional value and the thirty-first parameter.
                        reportInsertCmd.Parameters.AddWithValue("PhysicalReadinessDT", reportDR.Item("PhysicalReadinessDT"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("BilletSubcat")) Then
                If Not (Trim(reportDR.Item("BilletSubcat")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("BilletSubcat"))) > 0 Then
                        reportInsertCmd.CommandText += ", BilletSubcat"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("BilletSubcat", reportDR.Item("BilletSubcat"))
                    End If
                End If
            End If
            ' ReportingSenior is tested and copied apart from the RS name, grade and address
            ' fields that follow. The copy may carry it without them, or them without it.
            If Not IsDBNull(reportDR.Item("ReportingSenior")) Then
                If Not (Trim(reportDR.Item("ReportingSenior")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("ReportingSenior"))) > 0 Then
                        reportInsertCmd.CommandText += ", ReportingSenior"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("ReportingSenior", reportDR.Item("ReportingSenior"))
                    End If
                End If
            End If
            ' The RS name fields from RSLastName to RSMI are copied untrimmed and uncut, unlike
            ' the Counseler and CounselerLN values further down, which are trimmed and cut to 20
            ' characters.
            If Not IsDBNull(reportDR.Item("RSLastName")) Then
                If Not (Trim(reportDR.Item("RSLastName")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSLastName"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSLastName"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSLastName", reportDR.Item("RSLastName"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSFI")) Then
                If Not (Trim(reportDR.Item("RSFI")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSFI"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSFI"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSFI", reportDR.Item("RSFI"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSMI")) Then
                If Not (Trim(reportDR.Item("RSMI")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSMI"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSMI"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSMI", reportDR.Item("RSMI"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSGrade")) Then
                If Not (Trim(reportDR.Item("RSGrade")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSGrade"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSGrade"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSGrade", reportDR.Item("RSGrade"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSDesig")) Then
                If Not (Trim(reportDR.Item("RSDesig")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSDesig"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSDesig"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSDesig", reportDR.Item("RSDesig"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSTitle")) Then
                If Not (Trim(reportDR.Item("RSTitle")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSTitle"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSTitle"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSTitle", reportDR.Item("RSTitle"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSUIC")) Then
                If Not (Trim(reportDR.Item("RSUIC")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSUIC"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSUIC"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSUIC", reportDR.Item("RSUIC"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSSSN")) Then
                If Not (Trim(reportDR.Item("RSSSN")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSSSN"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSSSN"
                        Stmt &= ", ?"
                        ' With every optional field filled, RSSSN is the thirty-ninth optional
                        ' value and binds to the forty-first placeholder.
                        reportInsertCmd.Parameters.AddWithValue("RSSSN", reportDR.Item("RSSSN"))
                    End If
                End If
            End If
            ' Long text fields such as Achievements, PrimaryDuty, Duties and Comments are copied
            ' without trimming or cutting, unlike the counseling and address fields further down.
            If Not IsDBNull(reportDR.Item("Achievements")) Then
                If Not (Trim(reportDR.Item("Achievements")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Achievements"))) > 0 Then
                        reportInsertCmd.CommandText += ", Achievements"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Achievements", reportDR.Item("Achievements"))
                    End If
                End If
            End If
            ' When every optional field is filled, Achievements, PrimaryDuty and Duties take the
            ' fortieth to forty-second optional places, the forty-second to forty-fourth
            ' parameters.
            If Not IsDBNull(reportDR.Item("PrimaryDuty")) Then
                If Not (Trim(reportDR.Item("PrimaryDuty")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PrimaryDuty"))) > 0 Then
                        reportInsertCmd.CommandText += ", PrimaryDuty"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PrimaryDuty", reportDR.Item("PrimaryDuty"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Duties")) Then
                If Not (Trim(reportDR.Item("Duties")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Duties"))) > 0 Then
                        reportInsertCmd.CommandText += ", Duties"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Duties", reportDR.Item("Duties"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("DateCounseled")) Then
                If Not (Trim(reportDR.Item("DateCounseled")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("DateCounseled"))) > 0 Then
                        reportInsertCmd.CommandText += ", DateCounseled"
                        Stmt &= ", ?"
                        ' DateCounseled is trimmed, then cut to its first 8 characters, so a
                        ' 10-character value keeps only the first 8. The emptiness test above
                        ' looks at the untrimmed value. A value of only spaces passes that test
                        ' and is written as an empty string rather than being skipped.
                        reportInsertCmd.Parameters.AddWithValue("DateCounseled", Left(Trim(reportDR.Item("DateCounseled")), 8))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Counseler")) Then
                If Not (Trim(reportDR.Item("Counseler")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Counseler"))) > 0 Then
                        reportInsertCmd.CommandText += ", Counseler"
                        Stmt &= ", ?"
                        ' Counseler is trimmed, then cut to 20 characters. Shorter values pass
                        ' through whole, and a value of only spaces is written as an empty string.
                        reportInsertCmd.Parameters.AddWithValue("Counseler", Left(Trim(reportDR.Item("Counseler")), 20))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("CounselerLN")) Then
                If Not (Trim(reportDR.Item("CounselerLN")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("CounselerLN"))) > 0 Then
                        reportInsertCmd.CommandText += ", CounselerLN"
                        Stmt &= ", ?"
                        ' CounselerLN gets the same 20-character cut. CounselerFI and CounselerMI
                        ' below are copied uncut.
                        reportInsertCmd.Parameters.AddWithValue("CounselerLN", Left(Trim(reportDR.Item("CounselerLN")), 20))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("CounselerFI")) Then
                If Not (Trim(reportDR.Item("CounselerFI")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("CounselerFI"))) > 0 Then
                        reportInsertCmd.CommandText += ", CounselerFI"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("CounselerFI", reportDR.Item("CounselerFI"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("CounselerMI")) Then
                If Not (Trim(reportDR.Item("CounselerMI")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("CounselerMI"))) > 0 Then
                        reportInsertCmd.CommandText += ", CounselerMI"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("CounselerMI", reportDR.Item("CounselerMI"))
                    End If
                End If
            End If
            ' LEAD and LEADDN1 to LEADDN3 are four separate columns, each tested on its own, so
            ' LEADDN2 can be copied while LEADDN1 is left out. TAC, PROF, MIS, EO, TEAM, MIL, QUAL
            ' and PA below follow the same four-column shape.
            If Not IsDBNull(reportDR.Item("LEAD")) Then
                If Not (Trim(reportDR.Item("LEAD")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("LEAD"))) > 0 Then
                        reportInsertCmd.CommandText += ", LEAD"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("LEAD", reportDR.Item("lead"))
                    End If
                End If
            End If
            ' With only LEAD and LEADDN1 filled among the optional fields, LEADDN1's value is the
            ' fourth parameter and lines up with the fourth ? in Stmt.
            If Not IsDBNull(reportDR.Item("LEADDN1")) Then
                If Not (Trim(reportDR.Item("LEADDN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("LEADDN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", LEADDN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("LEADDN1", reportDR.Item("LEADDN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("LEADDN2")) Then
                If Not (Trim(reportDR.Item("LEADDN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("LEADDN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", LEADDN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("LEADDN2", reportDR.Item("LEADDN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("LEADDN3")) Then
                If Not (Trim(reportDR.Item("LEADDN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("LEADDN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", LEADDN3"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("LEADDN3", reportDR.Item("LEADDN3"))
                    End If
                End If
            End If
            ' If only FullName and TAC are filled among the optional fields, TAC's value is the
            ' fourth parameter and fills the fourth placeholder, whatever name it was given.
            If Not IsDBNull(reportDR.Item("TAC")) Then
                If Not (Trim(reportDR.Item("TAC")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TAC"))) > 0 Then
                        reportInsertCmd.CommandText += ", TAC"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TAC", reportDR.Item("tac"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("TacDN1")) Then
                If Not (Trim(reportDR.Item("TacDN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TacDN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", TacDN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TacDN1", reportDR.Item("TacDN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("TacDN2")) Then
                If Not (Trim(reportDR.Item("TacDN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TacDN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", TacDN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TacDN2", reportDR.Item("TacDN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("TacDN3")) Then
                If Not (Trim(reportDR.Item("TacDN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TacDN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", TacDN3"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TacDN3", reportDR.Item("TacDN3"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PROF")) Then
                If Not (Trim(reportDR.Item("PROF")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PROF"))) > 0 Then
                        reportInsertCmd.CommandText += ", PROF"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PROF", reportDR.Item("prof"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("ProfDN1")) Then
                If Not (Trim(reportDR.Item("ProfDN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("ProfDN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", ProfDN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("ProfDN1", reportDR.Item("ProfDN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("ProfDN2")) Then
                If Not (Trim(reportDR.Item("ProfDN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("ProfDN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", ProfDN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("ProfDN2", reportDR.Item("ProfDN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("ProfDN3")) Then
                If Not (Trim(reportDR.Item("ProfDN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("ProfDN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", ProfDN3"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("ProfDN3", reportDR.Item("ProfDN3"))
                    End If
                End If
            End If
            ' When every optional field from FullName on is filled, MIS is the sixtieth optional
            ' value and so the sixty-second parameter. A single block added or removed before it
            ' would move that position by one.
            If Not IsDBNull(reportDR.Item("MIS")) Then
                If Not (Trim(reportDR.Item("MIS")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MIS"))) > 0 Then
                        reportInsertCmd.CommandText += ", MIS"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MIS", reportDR.Item("mis"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("MISDN1")) Then
                If Not (Trim(reportDR.Item("MISDN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MISDN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", MISDN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MISDN1", reportDR.Item("MISDN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("MISDN2")) Then
                If Not (Trim(reportDR.Item("MISDN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MISDN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", MISDN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MISDN2", reportDR.Item("MISDN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("MISDN3")) Then
                If Not (Trim(reportDR.Item("MISDN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MISDN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", MISDN3"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MISDN3", reportDR.Item("MISDN3"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("EO")) Then
                If Not (Trim(reportDR.Item("EO")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("EO"))) > 0 Then
                        reportInsertCmd.CommandText += ", EO"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("EO", reportDR.Item("eo"))
                    End If
                End If
            End If
            ' EODN1 is tested on its own value, not on whether EO was copied. A copy can therefore
            ' hold EODN1 while EO keeps the destination default.
            If Not IsDBNull(reportDR.Item("EODN1")) Then
                If Not (Trim(reportDR.Item("EODN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("EODN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", EODN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("EODN1", reportDR.Item("EODN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("EODN2")) Then
                If Not (Trim(reportDR.Item("EODN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("EODN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", EODN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("EODN2", reportDR.Item("EODN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("EODN3")) Then
                If Not (Trim(reportDR.Item("EODN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("EODN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", EODN3"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("EODN3", reportDR.Item("EODN3"))
                    End If
                End If
            End If
            ' TEAM, TEAMDN1, TEAMDN2 and TEAMDN3 each append their own column, placeholder and
            ' parameter. Filling all four adds four entries to each list, and filling none adds
            ' nothing.
            If Not IsDBNull(reportDR.Item("TEAM")) Then
                If Not (Trim(reportDR.Item("TEAM")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TEAM"))) > 0 Then
                        reportInsertCmd.CommandText += ", TEAM"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TEAM", reportDR.Item("team"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("TEAMDN1")) Then
                If Not (Trim(reportDR.Item("TEAMDN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TEAMDN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", TEAMDN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TEAMDN1", reportDR.Item("TEAMDN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("TEAMDN2")) Then
                If Not (Trim(reportDR.Item("TEAMDN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TEAMDN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", TEAMDN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TEAMDN2", reportDR.Item("TEAMDN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("TEAMDN3")) Then
                If Not (Trim(reportDR.Item("TEAMDN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("TEAMDN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", TEAMDN3"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("TEAMDN3", reportDR.Item("TEAMDN3"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("MIL")) Then
                If Not (Trim(reportDR.Item("MIL")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MIL"))) > 0 Then
                        reportInsertCmd.CommandText += ", MIL"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MIL", reportDR.Item("mil"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("MILDN1")) Then
                If Not (Trim(reportDR.Item("MILDN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MILDN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", MILDN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MILDN1", reportDR.Item("MILDN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("MILDN2")) Then
                If Not (Trim(reportDR.Item("MILDN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MILDN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", MILDN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("MILDN2", reportDR.Item("MILDN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("MILDN3")) Then
                If Not (Trim(reportDR.Item("MILDN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("MILDN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", MILDN3"
                        Stmt &= ", ?"
                        ' With every optional field filled, MILDN3 is the seventy-fifth optional
                        ' value and the seventy-seventh parameter.
                        reportInsertCmd.Parameters.AddWithValue("MILDN3", reportDR.Item("MILDN3"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("QUAL")) Then
                If Not (Trim(reportDR.Item("QUAL")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("QUAL"))) > 0 Then
                        reportInsertCmd.CommandText += ", QUAL"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("QUAL", reportDR.Item("qual"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("QUALDN1")) Then
                If Not (Trim(reportDR.Item("QUALDN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("QUALDN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", QUALDN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("QUALDN1", reportDR.Item("QUALDN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("QUALDN2")) Then
                If Not (Trim(reportDR.Item("QUALDN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("QUALDN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", QUALDN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("QUALDN2", reportDR.Item("QUALDN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("QUALDN3")) Then
                If Not (Trim(reportDR.Item("QUALDN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("QUALDN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", QUALDN3"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("QUALDN3", reportDR.Item("QUALDN3"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PA")) Then
                If Not (Trim(reportDR.Item("PA")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PA"))) > 0 Then
                        reportInsertCmd.CommandText += ", PA"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PA", reportDR.Item("pa"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PADN1")) Then
                If Not (Trim(reportDR.Item("PADN1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PADN1"))) > 0 Then
                        reportInsertCmd.CommandText += ", PADN1"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PADN1", reportDR.Item("PADN1"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PADN2")) Then
                If Not (Trim(reportDR.Item("PADN2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PADN2"))) > 0 Then
                        reportInsertCmd.CommandText += ", PADN2"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PADN2", reportDR.Item("PADN2"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PADN3")) Then
                If Not (Trim(reportDR.Item("PADN3")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PADN3"))) > 0 Then
                        reportInsertCmd.CommandText += ", PADN3"
                        Stmt &= ", ?"
                        ' PADN3 closes the last of the four-column groups. With every field
                        ' filled, its value is the eighty-fifth parameter.
                        reportInsertCmd.Parameters.AddWithValue("PADN3", reportDR.Item("PADN3"))
                    End If
                End If
            End If
            ' RecommendA and RecommendB are tested one by one, so the copy can hold both, one or
            ' neither, just as the source row does.
            If Not IsDBNull(reportDR.Item("RecommendA")) Then
                If Not (Trim(reportDR.Item("RecommendA")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RecommendA"))) > 0 Then
                        reportInsertCmd.CommandText += ", RecommendA"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RecommendA", reportDR.Item("RecommendA"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RecommendB")) Then
                If Not (Trim(reportDR.Item("RecommendB")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RecommendB"))) > 0 Then
                        reportInsertCmd.CommandText += ", RecommendB"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RecommendB", reportDR.Item("RecommendB"))
                    End If
                End If
            End If
            ' Rater and SeniorRater are separate columns far apart in the list, and each is copied
            ' on its own test.
            If Not IsDBNull(reportDR.Item("Rater")) Then
                If Not (Trim(reportDR.Item("Rater")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Rater"))) > 0 Then
                        reportInsertCmd.CommandText += ", Rater"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Rater", reportDR.Item("Rater"))
                    End If
                End If
            End If
            ' RaterDate is copied untrimmed and uncut, unlike DateCounseled above, which is
            ' trimmed and cut to 8 characters. SeniorRaterDate at the end is copied the same way
            ' as RaterDate.
            If Not IsDBNull(reportDR.Item("RaterDate")) Then
                If Not (Trim(reportDR.Item("RaterDate")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RaterDate"))) > 0 Then
                        reportInsertCmd.CommandText += ", RaterDate"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RaterDate", reportDR.Item("RaterDate"))
                    End If
                End If
            End If
            ' CommentsPitch and Comments are separate columns with their own tests. A filled
            ' CommentsPitch is copied even when Comments is empty, and the reverse.
            If Not IsDBNull(reportDR.Item("CommentsPitch")) Then
                If Not (Trim(reportDR.Item("CommentsPitch")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("CommentsPitch"))) > 0 Then
                        reportInsertCmd.CommandText += ", CommentsPitch"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("CommentsPitch", reportDR.Item("CommentsPitch"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Comments")) Then
                If Not (Trim(reportDR.Item("Comments")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Comments"))) > 0 Then
                        reportInsertCmd.CommandText += ", Comments"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Comments", reportDR.Item("Comments"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("Qualifications")) Then
                If Not (Trim(reportDR.Item("Qualifications")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("Qualifications"))) > 0 Then
                        reportInsertCmd.CommandText += ", Qualifications"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("Qualifications", reportDR.Item("Qualifications"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("PromotionRecom")) Then
                If Not (Trim(reportDR.Item("PromotionRecom")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("PromotionRecom"))) > 0 Then
                        reportInsertCmd.CommandText += ", PromotionRecom"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("PromotionRecom", reportDR.Item("PromotionRecom"))
                    End If
                End If
            End If
            ' RetentionYes and RetentionNo are each copied on their own test, so both, one or
            ' neither may be written.
            If Not IsDBNull(reportDR.Item("RetentionYes")) Then
                If Not (Trim(reportDR.Item("RetentionYes")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RetentionYes"))) > 0 Then
                        reportInsertCmd.CommandText += ", RetentionYes"
                        Stmt &= ", ?"
                        ' With only RetentionYes filled among the optional fields, the final text
                        ' is "INSERT into Reports (Parent, Reporttype, RetentionYes, IsValidated)
                        ' values(?, ?, ?, 0)" and this value is the third parameter.
                        reportInsertCmd.Parameters.AddWithValue("RetentionYes", reportDR.Item("retentionyes"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RetentionNo")) Then
                If Not (Trim(reportDR.Item("RetentionNo")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RetentionNo"))) > 0 Then
                        reportInsertCmd.CommandText += ", RetentionNo"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RetentionNo", reportDR.Item("retentionno"))
                    End If
                End If
            End If
            ' RSCA and SummaryRank are passed on as read, with no rounding or conversion. The CStr
            ' in the test above serves only the length check.
            If Not IsDBNull(reportDR.Item("RSCA")) Then
                If Not (Trim(reportDR.Item("RSCA")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSCA"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSCA"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSCA", reportDR.Item("RSCA"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("SummaryRank")) Then
                If Not (Trim(reportDR.Item("SummaryRank")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SummaryRank"))) > 0 Then
                        reportInsertCmd.CommandText += ", SummaryRank"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SummaryRank", reportDR.Item("SummaryRank"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("StatementYes")) Then
                If Not (Trim(reportDR.Item("StatementYes")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("StatementYes"))) > 0 Then
                        reportInsertCmd.CommandText += ", StatementYes"
                        Stmt &= ", ?"
                        ' With every optional field filled, StatementYes is the ninety-sixth
                        ' optional value and binds to the ninety-eighth placeholder.
                        reportInsertCmd.Parameters.AddWithValue("StatementYes", reportDR.Item("statementyes"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("StatementNo")) Then
                If Not (Trim(reportDR.Item("StatementNo")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("StatementNo"))) > 0 Then
                        reportInsertCmd.CommandText += ", StatementNo"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("StatementNo", reportDR.Item("statementno"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RSInfo")) Then
                If Not (Trim(reportDR.Item("RSInfo")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RSInfo"))) > 0 Then
                        reportInsertCmd.CommandText += ", RSInfo"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RSInfo", reportDR.Item("RSInfo"))
                    End If
                End If
            End If
            ' The five Summary fields from SummarySP to SummaryEP each have their own block, so
            ' the copy keeps exactly the ones filled in the source.
            If Not IsDBNull(reportDR.Item("SummarySP")) Then
                If Not (Trim(reportDR.Item("SummarySP")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SummarySP"))) > 0 Then
                        reportInsertCmd.CommandText += ", SummarySP"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SummarySP", reportDR.Item("SummarySP"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("SummaryProg")) Then
                If Not (Trim(reportDR.Item("SummaryProg")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SummaryProg"))) > 0 Then
                        reportInsertCmd.CommandText += ", SummaryProg"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SummaryProg", reportDR.Item("SummaryProg"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("SummaryProm")) Then
                If Not (Trim(reportDR.Item("SummaryProm")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SummaryProm"))) > 0 Then
                        reportInsertCmd.CommandText += ", SummaryProm"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SummaryProm", reportDR.Item("SummaryProm"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("SummaryMP")) Then
                If Not (Trim(reportDR.Item("SummaryMP")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SummaryMP"))) > 0 Then
                        reportInsertCmd.CommandText += ", SummaryMP"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SummaryMP", reportDR.Item("SummaryMP"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("SummaryEP")) Then
                If Not (Trim(reportDR.Item("SummaryEP")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SummaryEP"))) > 0 Then
                        reportInsertCmd.CommandText += ", SummaryEP"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SummaryEP", reportDR.Item("SummaryEP"))
                    End If
                End If
            End If
            ' The RRS fields are copied whole, without the trimming and cutting that the
            ' rsaddress1, rsaddress2 and rscity values below receive.
            If Not IsDBNull(reportDR.Item("RRSLastName")) Then
                If Not (Trim(reportDR.Item("RRSLastName")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RRSLastName"))) > 0 Then
                        reportInsertCmd.CommandText += ", RRSLastName"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RRSLastName", reportDR.Item("RRSLastName"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RRSFI")) Then
                If Not (Trim(reportDR.Item("RRSFI")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RRSFI"))) > 0 Then
                        reportInsertCmd.CommandText += ", RRSFI"
                        Stmt &= ", ?"
                        ' With every optional field filled, RRSFI is the hundred-and-fifth
                        ' optional value and the hundred-and-seventh parameter.
                        reportInsertCmd.Parameters.AddWithValue("RRSFI", reportDR.Item("RRSFI"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RRSMI")) Then
                If Not (Trim(reportDR.Item("RRSMI")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RRSMI"))) > 0 Then
                        reportInsertCmd.CommandText += ", RRSMI"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RRSMI", reportDR.Item("RRSMI"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RRSGrade")) Then
                If Not (Trim(reportDR.Item("RRSGrade")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RRSGrade"))) > 0 Then
                        reportInsertCmd.CommandText += ", RRSGrade"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RRSGrade", reportDR.Item("RRSGrade"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("RRSCommand")) Then
                If Not (Trim(reportDR.Item("RRSCommand")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("RRSCommand"))) > 0 Then
                        reportInsertCmd.CommandText += ", RRSCommand"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("RRSCommand", reportDR.Item("RRSCommand"))
                    End If
                End If
            End If
            ' From rrsuic through rsdsn the names appear in lowercase in the tests, the lookups
            ' and the column text alike. In these blocks the text and the lookup always use the
            ' same spelling.
            If Not IsDBNull(reportDR.Item("rrsuic")) Then
                If Not (Trim(reportDR.Item("rrsuic")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rrsuic"))) > 0 Then
                        reportInsertCmd.CommandText += ", rrsuic"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("rrsuic", reportDR.Item("rrsuic"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("rsaddress")) Then
                If Not (Trim(reportDR.Item("rsaddress")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rsaddress"))) > 0 Then
                        reportInsertCmd.CommandText += ", rsaddress"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("rsaddress", reportDR.Item("rsaddress"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("rsaddress1")) Then
                If Not (Trim(reportDR.Item("rsaddress1")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rsaddress1"))) > 0 Then
                        reportInsertCmd.CommandText += ", rsaddress1"
                        Stmt &= ", ?"
                        ' Mid with start 1 and length 30 keeps at most the first 30 characters of
                        ' the trimmed text, the same as Left would. Leading spaces are removed
                        ' before the cut, so they do not use up the limit.
                        reportInsertCmd.Parameters.AddWithValue("rsaddress1", Mid(Trim(reportDR.Item("rsaddress1")), 1, 30))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("rsaddress2")) Then
                If Not (Trim(reportDR.Item("rsaddress2")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rsaddress2"))) > 0 Then
                        reportInsertCmd.CommandText += ", rsaddress2"
                        Stmt &= ", ?"
                        ' rsaddress2 is cut to 30 characters the same way. rsaddress above is
                        ' copied without trimming or cutting.
                        reportInsertCmd.Parameters.AddWithValue("rsaddress2", Mid(Trim(reportDR.Item("rsaddress2")), 1, 30))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("rscity")) Then
                If Not (Trim(reportDR.Item("rscity")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rscity"))) > 0 Then
                        reportInsertCmd.CommandText += ", rscity"
                        Stmt &= ", ?"
                        ' rscity is trimmed, then cut to 15 characters, so "  Springfield Heights"
                        ' becomes "Springfield Hei". A shorter value passes through whole.
                        reportInsertCmd.Parameters.AddWithValue("rscity", Mid(Trim(reportDR.Item("rscity")), 1, 15))
                    End If
                End If
            End If
            ' rsstate and rszipcd are copied without trimming or cutting, unlike rscity just
            ' above, so any spaces around them in the source stay in the copy.
            If Not IsDBNull(reportDR.Item("rsstate")) Then
                If Not (Trim(reportDR.Item("rsstate")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rsstate"))) > 0 Then
                        reportInsertCmd.CommandText += ", rsstate"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("rsstate", reportDR.Item("rsstate"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("rszipcd")) Then
                If Not (Trim(reportDR.Item("rszipcd")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rszipcd"))) > 0 Then
                        reportInsertCmd.CommandText += ", rszipcd"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("rszipcd", reportDR.Item("rszipcd"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("rsphone")) Then
                If Not (Trim(reportDR.Item("rsphone")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rsphone"))) > 0 Then
                        reportInsertCmd.CommandText += ", rsphone"
                        Stmt &= ", ?"
                        ' With every optional field filled, rsphone is the hundred-and-sixteenth
                        ' optional value and the hundred-and-eighteenth parameter.
                        reportInsertCmd.Parameters.AddWithValue("rsphone", reportDR.Item("rsphone"))
                    End If
                End If
            End If
            ' rsphone and rsdsn are written as stored. No characters are stripped or reformatted
            ' on the way.
            If Not IsDBNull(reportDR.Item("rsdsn")) Then
                If Not (Trim(reportDR.Item("rsdsn")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("rsdsn"))) > 0 Then
                        reportInsertCmd.CommandText += ", rsdsn"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("rsdsn", reportDR.Item("rsdsn"))
                    End If
                End If
            End If
            If Not IsDBNull(reportDR.Item("SeniorRater")) Then
                If Not (Trim(reportDR.Item("SeniorRater")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SeniorRater"))) > 0 Then
                        reportInsertCmd.CommandText += ", SeniorRater"
                        Stmt &= ", ?"
                        reportInsertCmd.Parameters.AddWithValue("SeniorRater", reportDR.Item("SeniorRater"))
                    End If
                End If
            End If
            ' SeniorRaterDate is the last optional block. With every optional field filled, the
            ' finished statement names 122 columns and binds 121 parameters, because IsValidated
            ' takes the literal 0 instead of a placeholder.
            If Not IsDBNull(reportDR.Item("SeniorRaterDate")) Then
                If Not (Trim(reportDR.Item("SeniorRaterDate")) Is Nothing) Then
                    If Len(CStr(reportDR.Item("SeniorRaterDate"))) > 0 Then
                        reportInsertCmd.CommandText += ", SeniorRaterDate"
                        Stmt &= ", ?"
                        ' The last parameter is added here. The closing text that follows adds
                        ' IsValidated and its 0 without touching the parameter list.
                        reportInsertCmd.Parameters.AddWithValue("SeniorRaterDate", reportDR.Item("SeniorRaterDate"))
                    End If
                End If
            End If
            ' Closes the column list with IsValidated, adds the placeholder list, then the literal
            ' 0, so every exported copy starts as not validated. With only FullName filled in, the
            ' text becomes "INSERT into Reports (Parent, Reporttype, Fullname, IsValidated)
            ' values(?, ?, ?, 0)" and the command holds three parameters. The 0 is a literal, not
            ' a placeholder, so it adds no parameter. New optional blocks must go above this line,
            ' since IsValidated and the 0 line up only because both come last.
            reportInsertCmd.CommandText += ", IsValidated) " & Stmt & ", 0)"
            ' Runs the single insert. No ReportID is listed, so the new record's key comes from
            ' the destination table. Nothing here checks whether the same report was exported
            ' before, so each call adds a new record.
            reportInsertCmd.ExecuteNonQuery()
            Finally
                ' Runs whether the insert succeeded or threw. An exception from ExecuteNonQuery
                ' still reaches the caller, after this Close and after the outer Finally has
                ' closed the source side.
                reportInsertConn.Close()
            End Try
        End If
        Finally
        ' The reader stays open through the insert because the values are read from it while the
        ' command is built. It is closed only afterwards, then its connection.
        reportDR.Close()
        ' Closed last, after its reader, on every path that entered the outer Try, including the
        ' one where no row matched.
        reportConn.Close()
        End Try
    End Sub

#End Region


End Module
