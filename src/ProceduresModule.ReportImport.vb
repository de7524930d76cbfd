Partial Module ProceduresModule
    ''' <summary>
    ''' Copies the report whose ReportID equals rptId from the import database into the Reports
    ''' table of the main database, filed under folderID. Nothing is returned, and errors are not
    ''' caught here, so they reach the caller. If the DBPath setting is empty, or no source row
    ''' matches, the method does nothing and reports nothing.
    ''' </summary>
    Public Sub SubImportReport(ByVal rptId As String, ByVal folderID As Integer)
        ' Command and connection for the destination database. They are created only when a source
        ' row is found.
        Dim bAddDBCommand As OleDb.OleDbCommand
        ' Destination connection for the INSERT. It is assigned and opened only inside the HasRows
        ' branch, and the Finally around ExecuteNonQuery closes it. When no source row exists,
        ' this variable is never given a value and nothing touches the destination database.
        Dim bcn As OleDb.OleDbConnection

        ' Interim connection to user table since data cannot be appended to a table from a second connection when appending from a user form
        Dim DTR4 As OleDb.OleDbDataReader
        ' A single command that selects the source row by ReportID on the import connection.
        Dim AddDBCOMMAND4 As OleDb.OleDbCommand
        ' Source connection. It carries the single reader that supplies every copied value. It has
        ' to stay open until the last DTR4.Item call has run and the INSERT has executed, which is
        ' why it is closed in the outer Finally rather than earlier.
        Dim cn4 As OleDb.OleDbConnection

        ' Holds the "values(...)" half of the INSERT. It grows step by step alongside the column
        ' list in bAddDBCommand.CommandText, and the two halves are joined only at the end.
        Dim SQLString2 As String

        ' Every step below, both connections included, runs only when the DBPath setting is
        ' non-empty. An empty setting returns silently without touching either database.
        If Len(My.Settings.DBPath) > 0 Then
            ' The builder is passed to AddDBProvider before ConnectionString is read, because the
            ' connection is created from whatever state the builder has at that moment.
            Dim connectionStringBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataDBImportPath
            ' DBPath is only tested for length. The databases actually opened come from the two
            ' builders returned by IdentifySettings. AddDBProvider is called as a statement, so
            ' only the changes it makes to the builder object itself can reach the connection
            ' string read below.
            IdentifySettings.AddDBProvider(connectionStringBuilder)

            ' This connection points at the import path. The destination connection is built later
            ' from a different builder, AddDataSourceDBPath, so the row is read from one database
            ' and written to another.
            cn4 = New OleDb.OleDbConnection(connectionStringBuilder.ConnectionString)
            ' If Open throws, the exception goes straight to the caller. No Try surrounds this
            ' call, and nothing has been opened yet that would need closing.
            cn4.Open()

            ' OLE DB binds "?" placeholders by position, not by name. The name given to
            ' AddWithValue is only a label.
            AddDBCOMMAND4 = New OleDb.OleDbCommand("Select * from Reports where ReportID = ? ", cn4)
            ' The query has exactly one placeholder, and exactly one parameter is added after this
            ' Clear. CInt rounds the trimmed text, so "7.6" selects report 8. Text outside the
            ' Integer range throws an overflow error before the query runs.
            AddDBCOMMAND4.Parameters.Clear()
            ' Surrounding spaces are removed before conversion, so " 42 " selects report 42. An
            ' empty or non-numeric rptId makes CInt throw after cn4 has already been opened.
            AddDBCOMMAND4.Parameters.AddWithValue("ReportID", CInt(Trim(rptId)))

            ' This reader stays open on cn4 for the whole copy. It is read from while the insert
            ' is built and executed on the second connection, and it is closed only after the
            ' insert has run.
            DTR4 = AddDBCOMMAND4.ExecuteReader

            ' The builder variable is reused for the destination database. This happens before the
            ' row check, so it runs even when no source row exists.
            connectionStringBuilder = IdentifySettings.AddDataSourceDBPath
            ' From here the variable describes only the destination database. cn4 received its
            ' connection string as text when it was created, so reassigning the builder leaves the
            ' open source connection and its reader unchanged.
            IdentifySettings.AddDBProvider(connectionStringBuilder)

            ' When no row matches, nothing is inserted and no error is raised. The reader and cn4
            ' are still closed below.
            Try
            ' HasRows tells whether the query produced any row without moving the reader. Read is
            ' still needed below before any Item call can return column values from that row.
            If DTR4.HasRows Then
                ' Only the first matching row is read and copied.
                DTR4.Read()

                ' The destination connection string is read here, after AddDBProvider has run on
                ' the second builder. It therefore reflects whatever that call did to the builder.
                bcn = New OleDb.OleDbConnection(connectionStringBuilder.ConnectionString)
                ' From this point both connections are open together. cn4 holds the reader
                ' positioned on the source row, and bcn receives the INSERT. Every later Item call
                ' reads from cn4, while the command text and parameters belong to bcn.
                bcn.Open()
                ' The INSERT is assembled piece by piece. Each copied field adds ", Column" to
                ' CommandText, adds ", ?" to SQLString2 and adds one parameter, always in that
                ' same order. The number and order of placeholders must match the parameters
                ' exactly. A step that adds to one of the three without the other two shifts every
                ' later value into the wrong column.
                bAddDBCommand = New OleDb.OleDbCommand("INSERT into Reports (", bcn)

                ' The values list opens with its parenthesis here. The closing parenthesis comes
                ' from the final concatenation, together with the literal 0 for IsValidated.
                SQLString2 = "values("
                ' With the collection empty, Parent becomes parameter 1 and ReportType parameter
                ' 2. These match the first two placeholders written just below.
                bAddDBCommand.Parameters.Clear()

                ' Parent and Reporttype are always the first two columns, so they take the first
                ' two placeholders and the first two parameters.
                bAddDBCommand.CommandText &= "Parent, Reporttype"

                ' The next column to pass its guard, whichever one it is, takes placeholder 3 and
                ' parameter 3. A column's position therefore depends on how many earlier optional
                ' fields were present, not on a fixed slot.
                SQLString2 &= "?, ?"
                ' The folder is stored as the text "a " followed by the folder number. For
                ' example, folderID 12 is stored as "a 12".
                bAddDBCommand.Parameters.AddWithValue("Parent", "a " & folderID)
                ' Unlike every field below, ReportType has no emptiness check. A null in the
                ' source is passed on as the parameter value.
                bAddDBCommand.Parameters.AddWithValue("ReportType", DTR4.Item("reporttype"))

                ' Every field below uses the same guard. A field is copied only when it is not
                ' DBNull and its untrimmed string form has at least one character. A value made
                ' only of spaces therefore still counts as data and is copied. Non-text values
                ' pass whenever they are not null, because CStr gives them a non-empty form. For
                ' example, a Boolean False becomes "False", which has 5 characters. Columns left
                ' out of the list receive the destination table's default.
                If Not IsDBNull(DTR4.Item("FullName")) AndAlso Trim(DTR4.Item("FullName")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("FullName"))) > 0 Then
                    ' When FullName is present it is always column 3, placeholder 3 and parameter
                    ' 3, because it is the first optional field and nothing comes between it and
                    ' the two fixed columns.
                    bAddDBCommand.CommandText &= ", Fullname"
                    SQLString2 &= ", ?"
                    ' The value is passed exactly as the reader returned it, with no Trim and no
                    ' length limit. AddWithValue picks the OLE DB type from the object's runtime
                    ' type.
                    bAddDBCommand.Parameters.AddWithValue("FullName", DTR4.Item("FullName"))
                End If

                ' Worked example: if FullName is present and LastName is DBNull, this block is
                ' skipped whole. A present FirstName then becomes column 4, placeholder 4 and
                ' parameter 4, directly after Fullname.
                If Not IsDBNull(DTR4.Item("LastName")) AndAlso Trim(DTR4.Item("LastName")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("LastName"))) > 0 Then
                    bAddDBCommand.CommandText &= ", LastName"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("LastName", DTR4.Item("LastName"))
                End If

                ' A FirstName of "" fails the length test, so the column is left out and the
                ' destination default applies instead of an empty string.
                If Not IsDBNull(DTR4.Item("FirstName")) AndAlso Trim(DTR4.Item("FirstName")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("FirstName"))) > 0 Then
                    bAddDBCommand.CommandText &= ", FirstName"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("FirstName", DTR4.Item("FirstName"))
                End If

                ' An MI made of a single space passes the length test and is stored as that space,
                ' because this block copies the value without trimming it.
                If Not IsDBNull(DTR4.Item("MI")) AndAlso Trim(DTR4.Item("MI")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MI"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MI"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MI", DTR4.Item("MI"))
                End If
                ' Each block reads the same column up to four times. Every read comes from the one
                ' row positioned by Read, so all of them see the same value.
                If Not IsDBNull(DTR4.Item("Suffix")) AndAlso Trim(DTR4.Item("Suffix")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Suffix"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Suffix"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Suffix", DTR4.Item("Suffix"))
                End If
                ' If a column named here does not exist in the source table, Item throws. The
                ' outer Finally then closes the reader and cn4 before the exception reaches the
                ' caller.
                If Not IsDBNull(DTR4.Item("Rate")) AndAlso Trim(DTR4.Item("Rate")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Rate"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Rate"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Rate", DTR4.Item("Rate"))
                End If
                ' The column name written into CommandText must exist in the destination Reports
                ' table. A name missing there is detected only when ExecuteNonQuery runs, after
                ' all parameters have been gathered.
                If Not IsDBNull(DTR4.Item("Desig")) AndAlso Trim(DTR4.Item("Desig")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Desig"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Desig"
                    SQLString2 &= ", ?"
                    ' Reader lookups by name fall back to a case-insensitive match, so "desig"
                    ' reads the same column as "Desig".
                    bAddDBCommand.Parameters.AddWithValue("Desig", DTR4.Item("desig"))
                End If
                ' SSN gets the same handling as the text fields around it: it is left untrimmed
                ' and uncut, and it is copied only when its string form is non-empty.
                If Not IsDBNull(DTR4.Item("SSN")) AndAlso Trim(DTR4.Item("SSN")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SSN"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SSN"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SSN", DTR4.Item("SSN"))
                End If
                ' Active and Inactive are copied by separate blocks, and no step compares them.
                ' Whatever combination the source row holds is written unchanged.
                If Not IsDBNull(DTR4.Item("Active")) AndAlso Trim(DTR4.Item("Active")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Active"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Active"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Active", DTR4.Item("active"))
                End If
                ' A whole block can be moved without changing the stored result, because its
                ' column, placeholder and parameter move together. Moving only one of the three
                ' would misalign every value after it.
                If Not IsDBNull(DTR4.Item("TAR")) AndAlso Trim(DTR4.Item("TAR")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TAR"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TAR"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TAR", DTR4.Item("tar"))
                End If
                If Not IsDBNull(DTR4.Item("Inactive")) AndAlso Trim(DTR4.Item("Inactive")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Inactive"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Inactive"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Inactive", DTR4.Item("inactive"))
                End If
                If Not IsDBNull(DTR4.Item("ATADSW")) AndAlso Trim(DTR4.Item("ATADSW")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("ATADSW"))) > 0 Then
                    bAddDBCommand.CommandText &= ", ATADSW"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("ATADSW", DTR4.Item("atadsw"))
                End If
                ' With every optional field so far present, UIC is parameter 15. Each earlier
                ' field that was skipped lowers that number by one.
                If Not IsDBNull(DTR4.Item("UIC")) AndAlso Trim(DTR4.Item("UIC")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("UIC"))) > 0 Then
                    bAddDBCommand.CommandText &= ", UIC"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("UIC", DTR4.Item("uic"))
                End If
                If Not IsDBNull(DTR4.Item("ShipStation")) AndAlso Trim(DTR4.Item("ShipStation")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("ShipStation"))) > 0 Then
                    bAddDBCommand.CommandText &= ", ShipStation"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("ShipStation", DTR4.Item("shipstation"))
                End If
                ' PromotionStatus is passed with the type the reader returned. If the source holds
                ' a number here, the parameter carries a number rather than text.
                If Not IsDBNull(DTR4.Item("PromotionStatus")) AndAlso Trim(DTR4.Item("PromotionStatus")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PromotionStatus"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PromotionStatus"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PromotionStatus", DTR4.Item("PromotionStatus"))
                End If
                ' Date and other non-text values are passed on with the type the reader returned.
                ' They are not converted to text and not cut.
                If Not IsDBNull(DTR4.Item("DateReported")) AndAlso Trim(DTR4.Item("DateReported")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("DateReported"))) > 0 Then
                    bAddDBCommand.CommandText &= ", DateReported"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("DateReported", DTR4.Item("datereported"))
                End If
                ' Periodic, DetInd, Frocking, Special, Regular, Concurrent and OpsCdr each have
                ' their own block. Any number of them, from none to all, can be written for one
                ' report.
                If Not IsDBNull(DTR4.Item("Periodic")) AndAlso Trim(DTR4.Item("Periodic")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Periodic"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Periodic"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Periodic", DTR4.Item("periodic"))
                End If
                If Not IsDBNull(DTR4.Item("DetInd")) AndAlso Trim(DTR4.Item("DetInd")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("DetInd"))) > 0 Then
                    bAddDBCommand.CommandText &= ", DetInd"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("DetInd", DTR4.Item("detind"))
                End If
                If Not IsDBNull(DTR4.Item("Frocking")) AndAlso Trim(DTR4.Item("Frocking")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Frocking"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Frocking"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Frocking", DTR4.Item("frocking"))
                End If
                If Not IsDBNull(DTR4.Item("Special")) AndAlso Trim(DTR4.Item("Special")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Special"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Special"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Special", DTR4.Item("special"))
                End If
                ' FromDate and ToDate are guarded separately. A report that has only one of the
                ' two dates gets only that column, and no step compares the two values.
                If Not IsDBNull(DTR4.Item("FromDate")) AndAlso Trim(DTR4.Item("FromDate")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("FromDate"))) > 0 Then
                    bAddDBCommand.CommandText &= ", FromDate"
                    SQLString2 &= ", ?"
                    ' The lower-case parameter name has no effect. This value binds to the
                    ' placeholder added just above because it is in the same position.
                    bAddDBCommand.Parameters.AddWithValue("fromdate", DTR4.Item("fromdate"))
                End If
                ' The value is bound to the placeholder added just above because both are appended
                ' in this same block. The parameter name plays no part in that binding.
                If Not IsDBNull(DTR4.Item("ToDate")) AndAlso Trim(DTR4.Item("ToDate")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("ToDate"))) > 0 Then
                    bAddDBCommand.CommandText &= ", ToDate"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("todate", DTR4.Item("todate"))
                End If
                ' With every earlier optional field present, NOB is parameter 25. Skipping
                ' FromDate and ToDate, for example, would make it parameter 23.
                If Not IsDBNull(DTR4.Item("NOB")) AndAlso Trim(DTR4.Item("NOB")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("NOB"))) > 0 Then
                    bAddDBCommand.CommandText &= ", NOB"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("NOB", DTR4.Item("nob"))
                End If
                If Not IsDBNull(DTR4.Item("Regular")) AndAlso Trim(DTR4.Item("Regular")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Regular"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Regular"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Regular", DTR4.Item("regular"))
                End If
                If Not IsDBNull(DTR4.Item("Concurrent")) AndAlso Trim(DTR4.Item("Concurrent")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Concurrent"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Concurrent"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Concurrent", DTR4.Item("concurrent"))
                End If
                If Not IsDBNull(DTR4.Item("OpsCdr")) AndAlso Trim(DTR4.Item("OpsCdr")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("OpsCdr"))) > 0 Then
                    bAddDBCommand.CommandText &= ", OpsCdr"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("OpsCdr", DTR4.Item("opscdr"))
                End If
                ' PhysicalReadiness, PhysicalReadiness2 and PhysicalReadinessDT are three
                ' independent columns. Each is written only when its own source value passes the
                ' guard, so any of the three can appear without the others.
                If Not IsDBNull(DTR4.Item("PhysicalReadiness")) AndAlso Trim(DTR4.Item("PhysicalReadiness")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PhysicalReadiness"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PhysicalReadiness"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PhysicalReadiness", DTR4.Item("PhysicalReadiness"))
                End If
                If Not IsDBNull(DTR4.Item("PhysicalReadiness2")) AndAlso Trim(DTR4.Item("PhysicalReadiness2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PhysicalReadiness2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PhysicalReadiness2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PhysicalReadiness2", DTR4.Item("PhysicalReadiness2"))
                End If
                If Not IsDBNull(DTR4.Item("PhysicalReadinessDT")) AndAlso Trim(DTR4.Item("PhysicalReadinessDT")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PhysicalReadinessDT"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PhysicalReadinessDT"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PhysicalReadinessDT", DTR4.Item("PhysicalReadinessDT"))
                End If
                ' BilletSubcat is optional field 30, which makes it parameter 32 at most. Its
                ' actual position equals 2 plus the number of optional fields present up to and
                ' including this one.
                If Not IsDBNull(DTR4.Item("BilletSubcat")) AndAlso Trim(DTR4.Item("BilletSubcat")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("BilletSubcat"))) > 0 Then
                    bAddDBCommand.CommandText &= ", BilletSubcat"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("BilletSubcat", DTR4.Item("BilletSubcat"))
                End If

                ' All of the fields from here on follow the same guard and the same three-part
                ' append. Keeping the column name, the placeholder and the parameter in one block
                ' keeps them in step.
                If Not IsDBNull(DTR4.Item("ReportingSenior")) AndAlso Trim(DTR4.Item("ReportingSenior")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("ReportingSenior"))) > 0 Then
                    ' The fields from ReportingSenior through RSSSN are copied untrimmed and at
                    ' full length. The counselor fields and three of the address fields further
                    ' down are shortened instead.
                    bAddDBCommand.CommandText &= ", ReportingSenior"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("ReportingSenior", DTR4.Item("ReportingSenior"))
                End If
                If Not IsDBNull(DTR4.Item("RSLastName")) AndAlso Trim(DTR4.Item("RSLastName")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSLastName"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSLastName"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSLastName", DTR4.Item("RSLastName"))
                End If
                ' An RSFI that is not null but has an empty string form is skipped, so the
                ' destination keeps its default for that column while the neighbouring fields may
                ' still be written.
                If Not IsDBNull(DTR4.Item("RSFI")) AndAlso Trim(DTR4.Item("RSFI")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSFI"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSFI"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSFI", DTR4.Item("RSFI"))
                End If
                If Not IsDBNull(DTR4.Item("RSMI")) AndAlso Trim(DTR4.Item("RSMI")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSMI"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSMI"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSMI", DTR4.Item("RSMI"))
                End If
                If Not IsDBNull(DTR4.Item("RSGrade")) AndAlso Trim(DTR4.Item("RSGrade")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSGrade"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSGrade"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSGrade", DTR4.Item("RSGrade"))
                End If
                If Not IsDBNull(DTR4.Item("RSDesig")) AndAlso Trim(DTR4.Item("RSDesig")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSDesig"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSDesig"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSDesig", DTR4.Item("RSDesig"))
                End If
                If Not IsDBNull(DTR4.Item("RSTitle")) AndAlso Trim(DTR4.Item("RSTitle")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSTitle"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSTitle"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSTitle", DTR4.Item("RSTitle"))
                End If
                If Not IsDBNull(DTR4.Item("RSUIC")) AndAlso Trim(DTR4.Item("RSUIC")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSUIC"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSUIC"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSUIC", DTR4.Item("RSUIC"))
                End If
                ' RSSSN is handled like SSN: its value is copied unchanged and is included
                ' whenever its string form is non-empty.
                If Not IsDBNull(DTR4.Item("RSSSN")) AndAlso Trim(DTR4.Item("RSSSN")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSSSN"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSSSN"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSSSN", DTR4.Item("RSSSN"))
                End If

                ' Achievements, PrimaryDuty and Duties are passed whole. No Left or Mid limit is
                ' applied to them, so their full length reaches the destination.
                If Not IsDBNull(DTR4.Item("Achievements")) AndAlso Trim(DTR4.Item("Achievements")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Achievements"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Achievements"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Achievements", DTR4.Item("Achievements"))
                End If
                If Not IsDBNull(DTR4.Item("PrimaryDuty")) AndAlso Trim(DTR4.Item("PrimaryDuty")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PrimaryDuty"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PrimaryDuty"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PrimaryDuty", DTR4.Item("PrimaryDuty"))
                End If
                If Not IsDBNull(DTR4.Item("Duties")) AndAlso Trim(DTR4.Item("Duties")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Duties"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Duties"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Duties", DTR4.Item("Duties"))
                End If
                ' The length check uses the untrimmed value, while the stored value is trimmed. A
                ' value of only spaces passes the check and is stored as an empty string.
                If Not IsDBNull(DTR4.Item("DateCounseled")) AndAlso Trim(DTR4.Item("DateCounseled")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("DateCounseled"))) > 0 Then
                    bAddDBCommand.CommandText &= ", DateCounseled"
                    SQLString2 &= ", ?"
                    ' The value is trimmed, then only its first 8 characters are kept. For
                    ' example, "  abcdefghij  " is stored as "abcdefgh".
                    bAddDBCommand.Parameters.AddWithValue("DateCounseled", Left(Trim(DTR4.Item("DateCounseled")), 8))
                End If
                ' Only six fields change the value before binding it: DateCounseled, Counseler,
                ' counselerln, rsaddress1, rsaddress2 and rscity. Every other field passes the
                ' reader's value unchanged.
                If Not IsDBNull(DTR4.Item("Counseler")) AndAlso Trim(DTR4.Item("Counseler")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Counseler"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Counseler"
                    SQLString2 &= ", ?"
                    ' The value is trimmed and cut to 20 characters. A 25-character value keeps
                    ' its first 20.
                    bAddDBCommand.Parameters.AddWithValue("Counseler", Left(Trim(DTR4.Item("Counseler")), 20))
                End If
                ' The guard still tests the untrimmed length, so a counselerln made only of spaces
                ' is written as an empty string after Trim and Left run.
                If Not IsDBNull(DTR4.Item("counselerln")) AndAlso Trim(DTR4.Item("counselerln")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("counselerln"))) > 0 Then
                    bAddDBCommand.CommandText &= ", counselerln"
                    SQLString2 &= ", ?"
                    ' Cut to 20 characters after trimming, the same as Counseler.
                    bAddDBCommand.Parameters.AddWithValue("counselerln", Left(Trim(DTR4.Item("counselerln")), 20))
                End If
                If Not IsDBNull(DTR4.Item("counselerfi")) AndAlso Trim(DTR4.Item("counselerfi")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("counselerfi"))) > 0 Then
                    bAddDBCommand.CommandText &= ", counselerfi"
                    SQLString2 &= ", ?"
                    ' counselerfi and counselermi are copied at full length, unlike the two fields
                    ' above.
                    bAddDBCommand.Parameters.AddWithValue("counselerfi", DTR4.Item("counselerfi"))
                End If
                ' counselermi is copied unchanged. A value longer than one character is written at
                ' full length, because no Left is applied here.
                If Not IsDBNull(DTR4.Item("counselermi")) AndAlso Trim(DTR4.Item("counselermi")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("counselermi"))) > 0 Then
                    bAddDBCommand.CommandText &= ", counselermi"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("counselermi", DTR4.Item("counselermi"))
                End If
                ' The nine groups that follow, LEAD, TAC, PROF, MIS, EO, TEAM, MIL, QUAL and PA,
                ' each have a main column and three DN columns. All four columns in a group are
                ' guarded separately, so a DN value is copied even when its main column is DBNull.
                If Not IsDBNull(DTR4.Item("LEAD")) AndAlso Trim(DTR4.Item("LEAD")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("LEAD"))) > 0 Then
                    bAddDBCommand.CommandText &= ", LEAD"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("LEAD", DTR4.Item("lead"))
                End If
                ' Worked example: if LEAD is DBNull and LEADDN1 is present, LEADDN1 takes the
                ' placeholder that LEAD would have used. Every later parameter still lines up,
                ' because LEAD added nothing to any of the three lists.
                If Not IsDBNull(DTR4.Item("LEADDN1")) AndAlso Trim(DTR4.Item("LEADDN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("LEADDN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", LEADDN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("LEADDN1", DTR4.Item("LEADDN1"))
                End If
                If Not IsDBNull(DTR4.Item("LEADDN2")) AndAlso Trim(DTR4.Item("LEADDN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("LEADDN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", LEADDN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("LEADDN2", DTR4.Item("LEADDN2"))
                End If
                If Not IsDBNull(DTR4.Item("LEADDN3")) AndAlso Trim(DTR4.Item("LEADDN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("LEADDN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", LEADDN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("LEADDN3", DTR4.Item("LEADDN3"))
                End If
                ' With every optional field so far present, TAC is parameter 54. The LEAD group,
                ' fields 48 to 51 among the optional ones, sits just before it.
                If Not IsDBNull(DTR4.Item("TAC")) AndAlso Trim(DTR4.Item("TAC")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TAC"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TAC"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TAC", DTR4.Item("tac"))
                End If
                If Not IsDBNull(DTR4.Item("TacDN1")) AndAlso Trim(DTR4.Item("TacDN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TacDN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TacDN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TacDN1", DTR4.Item("TacDN1"))
                End If
                If Not IsDBNull(DTR4.Item("TacDN2")) AndAlso Trim(DTR4.Item("TacDN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TacDN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TacDN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TacDN2", DTR4.Item("TacDN2"))
                End If
                If Not IsDBNull(DTR4.Item("TacDN3")) AndAlso Trim(DTR4.Item("TacDN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TacDN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TacDN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TacDN3", DTR4.Item("TacDN3"))
                End If
                ' PROF and its three DN columns follow the same pattern as LEAD and TAC. Each
                ' value is copied unchanged when present.
                If Not IsDBNull(DTR4.Item("PROF")) AndAlso Trim(DTR4.Item("PROF")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PROF"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PROF"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PROF", DTR4.Item("prof"))
                End If
                If Not IsDBNull(DTR4.Item("ProfDN1")) AndAlso Trim(DTR4.Item("ProfDN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("ProfDN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", ProfDN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("ProfDN1", DTR4.Item("ProfDN1"))
                End If
                If Not IsDBNull(DTR4.Item("ProfDN2")) AndAlso Trim(DTR4.Item("ProfDN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("ProfDN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", ProfDN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("ProfDN2", DTR4.Item("ProfDN2"))
                End If
                If Not IsDBNull(DTR4.Item("ProfDN3")) AndAlso Trim(DTR4.Item("ProfDN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("ProfDN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", ProfDN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("ProfDN3", DTR4.Item("ProfDN3"))
                End If
                ' MIS, EO and the later groups repeat the four-block pattern, so each group adds
                ' anywhere from zero to four columns to the INSERT.
                If Not IsDBNull(DTR4.Item("MIS")) AndAlso Trim(DTR4.Item("MIS")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MIS"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MIS"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MIS", DTR4.Item("mis"))
                End If
                If Not IsDBNull(DTR4.Item("MISDN1")) AndAlso Trim(DTR4.Item("MISDN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MISDN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MISDN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MISDN1", DTR4.Item("MISDN1"))
                End If
                If Not IsDBNull(DTR4.Item("MISDN2")) AndAlso Trim(DTR4.Item("MISDN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MISDN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MISDN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MISDN2", DTR4.Item("MISDN2"))
                End If
                If Not IsDBNull(DTR4.Item("MISDN3")) AndAlso Trim(DTR4.Item("MISDN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MISDN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MISDN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MISDN3", DTR4.Item("MISDN3"))
                End If
                If Not IsDBNull(DTR4.Item("EO")) AndAlso Trim(DTR4.Item("EO")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("EO"))) > 0 Then
                    bAddDBCommand.CommandText &= ", EO"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("EO", DTR4.Item("eo"))
                End If
                If Not IsDBNull(DTR4.Item("EODN1")) AndAlso Trim(DTR4.Item("EODN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("EODN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", EODN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("EODN1", DTR4.Item("EODN1"))
                End If
                If Not IsDBNull(DTR4.Item("EODN2")) AndAlso Trim(DTR4.Item("EODN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("EODN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", EODN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("EODN2", DTR4.Item("EODN2"))
                End If
                If Not IsDBNull(DTR4.Item("EODN3")) AndAlso Trim(DTR4.Item("EODN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("EODN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", EODN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("EODN3", DTR4.Item("EODN3"))
                End If
                ' Within a group the DN columns do not depend on each other. TEAMDN3 can be
                ' written while TEAMDN1 and TEAMDN2 are left to their defaults.
                If Not IsDBNull(DTR4.Item("TEAM")) AndAlso Trim(DTR4.Item("TEAM")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TEAM"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TEAM"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TEAM", DTR4.Item("team"))
                End If
                If Not IsDBNull(DTR4.Item("TEAMDN1")) AndAlso Trim(DTR4.Item("TEAMDN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TEAMDN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TEAMDN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TEAMDN1", DTR4.Item("TEAMDN1"))
                End If
                If Not IsDBNull(DTR4.Item("TEAMDN2")) AndAlso Trim(DTR4.Item("TEAMDN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TEAMDN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TEAMDN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TEAMDN2", DTR4.Item("TEAMDN2"))
                End If
                If Not IsDBNull(DTR4.Item("TEAMDN3")) AndAlso Trim(DTR4.Item("TEAMDN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("TEAMDN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", TEAMDN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("TEAMDN3", DTR4.Item("TEAMDN3"))
                End If
                If Not IsDBNull(DTR4.Item("MIL")) AndAlso Trim(DTR4.Item("MIL")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MIL"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MIL"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MIL", DTR4.Item("mil"))
                End If
                If Not IsDBNull(DTR4.Item("MILDN1")) AndAlso Trim(DTR4.Item("MILDN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MILDN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MILDN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MILDN1", DTR4.Item("MILDN1"))
                End If
                If Not IsDBNull(DTR4.Item("MILDN2")) AndAlso Trim(DTR4.Item("MILDN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MILDN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MILDN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MILDN2", DTR4.Item("MILDN2"))
                End If
                If Not IsDBNull(DTR4.Item("MILDN3")) AndAlso Trim(DTR4.Item("MILDN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("MILDN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", MILDN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("MILDN3", DTR4.Item("MILDN3"))
                End If
                If Not IsDBNull(DTR4.Item("QUAL")) AndAlso Trim(DTR4.Item("QUAL")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("QUAL"))) > 0 Then
                    bAddDBCommand.CommandText &= ", QUAL"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("QUAL", DTR4.Item("qual"))
                End If
                If Not IsDBNull(DTR4.Item("QUALDN1")) AndAlso Trim(DTR4.Item("QUALDN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("QUALDN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", QUALDN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("QUALDN1", DTR4.Item("QUALDN1"))
                End If
                If Not IsDBNull(DTR4.Item("QUALDN2")) AndAlso Trim(DTR4.Item("QUALDN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("QUALDN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", QUALDN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("QUALDN2", DTR4.Item("QUALDN2"))
                End If
                If Not IsDBNull(DTR4.Item("QUALDN3")) AndAlso Trim(DTR4.Item("QUALDN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("QUALDN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", QUALDN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("QUALDN3", DTR4.Item("QUALDN3"))
                End If
                ' PA is the last of the nine groups. Together the groups can add at most 36
                ' columns, and any subset of them can appear.
                If Not IsDBNull(DTR4.Item("PA")) AndAlso Trim(DTR4.Item("PA")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PA"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PA"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PA", DTR4.Item("pa"))
                End If
                If Not IsDBNull(DTR4.Item("PADN1")) AndAlso Trim(DTR4.Item("PADN1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PADN1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PADN1"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PADN1", DTR4.Item("PADN1"))
                End If
                If Not IsDBNull(DTR4.Item("PADN2")) AndAlso Trim(DTR4.Item("PADN2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PADN2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PADN2"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PADN2", DTR4.Item("PADN2"))
                End If
                If Not IsDBNull(DTR4.Item("PADN3")) AndAlso Trim(DTR4.Item("PADN3")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PADN3"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PADN3"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PADN3", DTR4.Item("PADN3"))
                End If
                ' RecommendA and RecommendB are guarded independently, so both, one or neither can
                ' be written. No step makes them exclusive.
                If Not IsDBNull(DTR4.Item("RecommendA")) AndAlso Trim(DTR4.Item("RecommendA")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RecommendA"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RecommendA"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RecommendA", DTR4.Item("RecommendA"))
                End If
                If Not IsDBNull(DTR4.Item("RecommendB")) AndAlso Trim(DTR4.Item("RecommendB")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RecommendB"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RecommendB"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RecommendB", DTR4.Item("RecommendB"))
                End If
                ' Rater and RaterDate are also independent. A rater value can be written without a
                ' date, or a date without a rater value.
                If Not IsDBNull(DTR4.Item("Rater")) AndAlso Trim(DTR4.Item("Rater")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Rater"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Rater"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Rater", DTR4.Item("Rater"))
                End If
                If Not IsDBNull(DTR4.Item("RaterDate")) AndAlso Trim(DTR4.Item("RaterDate")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RaterDate"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RaterDate"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RaterDate", DTR4.Item("RaterDate"))
                End If
                ' CommentsPitch and Comments are separate columns. Each is copied whole when its
                ' own value is present.
                If Not IsDBNull(DTR4.Item("CommentsPitch")) AndAlso Trim(DTR4.Item("CommentsPitch")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("CommentsPitch"))) > 0 Then
                    bAddDBCommand.CommandText &= ", CommentsPitch"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("CommentsPitch", DTR4.Item("CommentsPitch"))
                End If
                If Not IsDBNull(DTR4.Item("Comments")) AndAlso Trim(DTR4.Item("Comments")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Comments"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Comments"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Comments", DTR4.Item("Comments"))
                End If
                If Not IsDBNull(DTR4.Item("Qualifications")) AndAlso Trim(DTR4.Item("Qualifications")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("Qualifications"))) > 0 Then
                    bAddDBCommand.CommandText &= ", Qualifications"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("Qualifications", DTR4.Item("Qualifications"))
                End If
                ' PromotionRecom is passed with the reader's type and is not trimmed, so leading
                ' or trailing spaces in a text value are kept.
                If Not IsDBNull(DTR4.Item("PromotionRecom")) AndAlso Trim(DTR4.Item("PromotionRecom")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("PromotionRecom"))) > 0 Then
                    bAddDBCommand.CommandText &= ", PromotionRecom"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("PromotionRecom", DTR4.Item("PromotionRecom"))
                End If
                ' RetentionYes and RetentionNo are separate columns. Both are written whenever
                ' both are non-null, so this method does not reduce the pair to a single choice.
                If Not IsDBNull(DTR4.Item("RetentionYes")) AndAlso Trim(DTR4.Item("RetentionYes")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RetentionYes"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RetentionYes"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RetentionYes", DTR4.Item("retentionyes"))
                End If
                If Not IsDBNull(DTR4.Item("RetentionNo")) AndAlso Trim(DTR4.Item("RetentionNo")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RetentionNo"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RetentionNo"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RetentionNo", DTR4.Item("retentionno"))
                End If
                ' RSCA and SummaryRank keep the reader's type, so a numeric source value stays
                ' numeric in the parameter instead of becoming text.
                If Not IsDBNull(DTR4.Item("RSCA")) AndAlso Trim(DTR4.Item("RSCA")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSCA"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSCA"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSCA", DTR4.Item("RSCA"))
                End If
                If Not IsDBNull(DTR4.Item("SummaryRank")) AndAlso Trim(DTR4.Item("SummaryRank")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SummaryRank"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SummaryRank"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SummaryRank", DTR4.Item("SummaryRank"))
                End If
                ' StatementYes and StatementNo are copied independently, in the same way as the
                ' retention pair above.
                If Not IsDBNull(DTR4.Item("StatementYes")) AndAlso Trim(DTR4.Item("StatementYes")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("StatementYes"))) > 0 Then
                    bAddDBCommand.CommandText &= ", StatementYes"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("StatementYes", DTR4.Item("statementyes"))
                End If
                If Not IsDBNull(DTR4.Item("StatementNo")) AndAlso Trim(DTR4.Item("StatementNo")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("StatementNo"))) > 0 Then
                    bAddDBCommand.CommandText &= ", StatementNo"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("StatementNo", DTR4.Item("statementno"))
                End If
                ' The five Summary fields, SummarySP, SummaryProg, SummaryProm, SummaryMP and
                ' SummaryEP, each have their own block. Any number of them can be written for one
                ' report.
                If Not IsDBNull(DTR4.Item("SummarySP")) AndAlso Trim(DTR4.Item("SummarySP")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SummarySP"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SummarySP"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SummarySP", DTR4.Item("SummarySP"))
                End If
                If Not IsDBNull(DTR4.Item("SummaryProg")) AndAlso Trim(DTR4.Item("SummaryProg")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SummaryProg"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SummaryProg"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SummaryProg", DTR4.Item("SummaryProg"))
                End If
                If Not IsDBNull(DTR4.Item("SummaryProm")) AndAlso Trim(DTR4.Item("SummaryProm")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SummaryProm"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SummaryProm"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SummaryProm", DTR4.Item("SummaryProm"))
                End If
                If Not IsDBNull(DTR4.Item("SummaryMP")) AndAlso Trim(DTR4.Item("SummaryMP")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SummaryMP"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SummaryMP"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SummaryMP", DTR4.Item("SummaryMP"))
                End If
                If Not IsDBNull(DTR4.Item("SummaryEP")) AndAlso Trim(DTR4.Item("SummaryEP")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SummaryEP"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SummaryEP"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SummaryEP", DTR4.Item("SummaryEP"))
                End If

                ' RSInfo through rrsuic are copied untrimmed and at full length, in the same way
                ' as the RS fields earlier.
                If Not IsDBNull(DTR4.Item("RSInfo")) AndAlso Trim(DTR4.Item("RSInfo")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RSInfo"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RSInfo"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RSInfo", DTR4.Item("RSInfo"))
                End If
                If Not IsDBNull(DTR4.Item("RRSLastName")) AndAlso Trim(DTR4.Item("RRSLastName")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RRSLastName"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RRSLastName"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RRSLastName", DTR4.Item("RRSLastName"))
                End If
                If Not IsDBNull(DTR4.Item("RRSFI")) AndAlso Trim(DTR4.Item("RRSFI")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RRSFI"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RRSFI"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RRSFI", DTR4.Item("RRSFI"))
                End If
                If Not IsDBNull(DTR4.Item("RRSMI")) AndAlso Trim(DTR4.Item("RRSMI")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RRSMI"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RRSMI"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RRSMI", DTR4.Item("RRSMI"))
                End If
                If Not IsDBNull(DTR4.Item("RRSGrade")) AndAlso Trim(DTR4.Item("RRSGrade")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RRSGrade"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RRSGrade"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RRSGrade", DTR4.Item("RRSGrade"))
                End If
                ' With every optional field present, RRSCommand is parameter 110. The final
                ' parameter count can reach 121: 2 fixed values plus 119 optional fields.
                If Not IsDBNull(DTR4.Item("RRSCommand")) AndAlso Trim(DTR4.Item("RRSCommand")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("RRSCommand"))) > 0 Then
                    bAddDBCommand.CommandText &= ", RRSCommand"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("RRSCommand", DTR4.Item("RRSCommand"))
                End If
                If Not IsDBNull(DTR4.Item("rrsuic")) AndAlso Trim(DTR4.Item("rrsuic")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rrsuic"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rrsuic"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("rrsuic", DTR4.Item("rrsuic"))
                End If
                ' The address group starts here. Of its eight fields, only rsaddress1, rsaddress2
                ' and rscity pass through Trim and Mid before binding.
                If Not IsDBNull(DTR4.Item("rsaddress")) AndAlso Trim(DTR4.Item("rsaddress")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rsaddress"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rsaddress"
                    SQLString2 &= ", ?"
                    ' rsaddress is copied uncut. Only rsaddress1, rsaddress2 and rscity are
                    ' shortened.
                    bAddDBCommand.Parameters.AddWithValue("rsaddress", DTR4.Item("rsaddress"))
                End If

                If Not IsDBNull(DTR4.Item("rsaddress1")) AndAlso Trim(DTR4.Item("rsaddress1")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rsaddress1"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rsaddress1"
                    ' Because Trim runs before Mid, leading spaces do not count toward the 30. A
                    ' value with 5 leading spaces followed by 32 other characters keeps the first
                    ' 30 of those 32.
                    SQLString2 &= ", ?"
                    ' Mid from position 1 with length 30 keeps at most the first 30 characters of
                    ' the trimmed value. A 42-character line keeps its first 30, and a shorter
                    ' line is kept whole.
                    bAddDBCommand.Parameters.AddWithValue("rsaddress1", Mid(Trim(DTR4.Item("rsaddress1")), 1, 30))
                End If
                If Not IsDBNull(DTR4.Item("rsaddress2")) AndAlso Trim(DTR4.Item("rsaddress2")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rsaddress2"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rsaddress2"
                    SQLString2 &= ", ?"
                    ' Same 30-character limit as rsaddress1.
                    bAddDBCommand.Parameters.AddWithValue("rsaddress2", Mid(Trim(DTR4.Item("rsaddress2")), 1, 30))
                End If
                ' A city made only of spaces passes the guard and is stored as an empty string,
                ' because Trim empties it before Mid runs.
                If Not IsDBNull(DTR4.Item("rscity")) AndAlso Trim(DTR4.Item("rscity")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rscity"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rscity"
                    SQLString2 &= ", ?"
                    ' The city is limited to 15 characters after trimming. An 18-character value
                    ' keeps its first 15.
                    bAddDBCommand.Parameters.AddWithValue("rscity", Mid(Trim(DTR4.Item("rscity")), 1, 15))
                End If
                If Not IsDBNull(DTR4.Item("rsstate")) AndAlso Trim(DTR4.Item("rsstate")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rsstate"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rsstate"
                    SQLString2 &= ", ?"
                    ' rsstate, rszipcd, rsphone and rsdsn are copied at full length with no
                    ' trimming.
                    bAddDBCommand.Parameters.AddWithValue("rsstate", DTR4.Item("rsstate"))
                End If
                ' rszipcd is copied as read. A numeric value keeps its numeric type, and a text
                ' value keeps any spaces it has.
                If Not IsDBNull(DTR4.Item("rszipcd")) AndAlso Trim(DTR4.Item("rszipcd")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rszipcd"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rszipcd"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("rszipcd", DTR4.Item("rszipcd"))
                End If
                If Not IsDBNull(DTR4.Item("rsphone")) AndAlso Trim(DTR4.Item("rsphone")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rsphone"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rsphone"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("rsphone", DTR4.Item("rsphone"))
                End If
                ' rsdsn is the last address field. After it, only the two SeniorRater fields can
                ' still add a placeholder.
                If Not IsDBNull(DTR4.Item("rsdsn")) AndAlso Trim(DTR4.Item("rsdsn")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("rsdsn"))) > 0 Then
                    bAddDBCommand.CommandText &= ", rsdsn"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("rsdsn", DTR4.Item("rsdsn"))
                End If

                ' SeniorRater and SeniorRaterDate are the last copied fields. IsValidated is
                ' appended after them.
                If Not IsDBNull(DTR4.Item("SeniorRater")) AndAlso Trim(DTR4.Item("SeniorRater")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SeniorRater"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SeniorRater"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SeniorRater", DTR4.Item("SeniorRater"))
                End If
                ' SeniorRaterDate is optional field 119. When every optional field is present it
                ' is parameter 121, the last parameter bound.
                If Not IsDBNull(DTR4.Item("SeniorRaterDate")) AndAlso Trim(DTR4.Item("SeniorRaterDate")) IsNot Nothing AndAlso Len(CStr(DTR4.Item("SeniorRaterDate"))) > 0 Then
                    bAddDBCommand.CommandText &= ", SeniorRaterDate"
                    SQLString2 &= ", ?"
                    bAddDBCommand.Parameters.AddWithValue("SeniorRaterDate", DTR4.Item("SeniorRaterDate"))
                End If
                ' This closes both lists. IsValidated is written as the literal 0, not as a
                ' placeholder, so it adds no parameter, and every imported report starts as not
                ' validated. With only the two fixed fields the text reads "INSERT into Reports
                ' (Parent, Reporttype, IsValidated) values(?, ?, 0)".
                bAddDBCommand.CommandText &= ", IsValidated) " & SQLString2 & ", 0)"
                ' Runs the one INSERT with every parameter gathered above. A single new row is
                ' written per call, even if the same report was imported before.
                Try
                    ' The affected-row count that this call returns is not used, so success is
                    ' signalled only by the absence of an exception. If the call throws, both
                    ' Finally blocks run in turn before the exception reaches the caller.
                    bAddDBCommand.ExecuteNonQuery()
                Finally
                    ' The destination connection is closed first, while the source reader and cn4 are
                    ' still open. They are closed just after, whether or not a row was found.
                    bcn.Close()
                End Try

            End If
            Finally
            ' The reader is closed before its connection, cn4.
            DTR4.Close()
            ' Closing cn4 ends the source side. On the path where a row was found, both
            ' connections this method opened are closed by this point.
            cn4.Close()
            End Try

        End If


    End Sub
End Module
