' Checks report data in the Reports database against totals on the NF_Validate form and keeps each
' report's validated flag in step. FolderCheckPromRecSummary walks a reader passed in by the
' caller and logs each row whose five summary counts differ from the form's values, then closes
' that reader. ReportIsValidated writes isValidated for the reader's current row only when the
' stored value differs from the one passed in. AssignedEnlistedRating opens its own connection,
' built from the settings path, to count reports with a given Rate.
Partial Module ValidationModule
    Public Sub FolderCheckPromRecSummary(ByVal rs As OleDb.OleDbDataReader)
        ' compare summary count of promotion recs to detail records

        Dim PromSP As Integer = If(NF_Validate.tbSP.Text = "", 0, CInt(NF_Validate.tbSP.Text))
        ' Blank form fields count as 0, while other non-numeric text makes CInt throw before any
        ' row is read.
        Dim PromProg As Integer = If(NF_Validate.tbProg.Text = "", 0, CInt(NF_Validate.tbProg.Text))
        Dim PromProm As Integer = If(NF_Validate.tbProm.Text = "", 0, CInt(NF_Validate.tbProm.Text))
        Dim PromMP As Integer = If(NF_Validate.tbMP.Text = "", 0, CInt(NF_Validate.tbMP.Text))
        Dim PromEP As Integer = If(NF_Validate.tbEP.Text = "", 0, CInt(NF_Validate.tbEP.Text))

        Do While rs.Read
            ' Rows whose reporttype is Eval are logged under 46, and null or any other type is
            ' logged under 43.
            Dim RecNum As String = If(Not IsDBNull(rs("reporttype")) AndAlso CStr(rs("reporttype")) = "Eval", "46", "43")
            ' Val reads only the leading number, so a null or blank summary gives 0 and text like
            ' 3x gives 3.
            Dim SummarySP As Integer = If(Not IsDBNull(rs("SummarySP")) AndAlso Len(Trim(rs("SummarySP"))) <> 0, CInt(Val(rs("SummarySP"))), 0)
            Dim SummaryProg As Integer = If(Not IsDBNull(rs("SummaryProg")) AndAlso Len(Trim(rs("SummaryProg"))) <> 0, CInt(Val(rs("SummaryProg"))), 0)
            Dim SummaryProm As Integer = If(Not IsDBNull(rs("SummaryProm")) AndAlso Len(Trim(rs("SummaryProm"))) <> 0, CInt(Val(rs("SummaryProm"))), 0)
            Dim SummaryMP As Integer = If(Not IsDBNull(rs("SummaryMP")) AndAlso Len(Trim(rs("SummaryMP"))) <> 0, CInt(Val(rs("SummaryMP"))), 0)
            Dim SummaryEP As Integer = If(Not IsDBNull(rs("SummaryEP")) AndAlso Len(Trim(rs("SummaryEP"))) <> 0, CInt(Val(rs("SummaryEP"))), 0)

            If PromSP <> SummarySP OrElse PromProg <> SummaryProg OrElse PromProm <> SummaryProm OrElse PromMP <> SummaryMP OrElse PromEP <> SummaryEP Then
                ' Only Chief reports build the name from its separate parts, and a null ReportType
                ' falls back to FullName.
                LogMsg(RecNum, "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Group promotion recommendations do not match Summary Line")
            End If
        Loop
        ' The reader is closed here, so the caller cannot read from it afterwards.
        rs.Close()
    End Sub

    Public Sub ReportIsValidated(itsValidated As Boolean, ByVal rs As OleDb.OleDbDataReader)
        ' make sure that the Reports.isValidated value in the current database is correct

        If CBool(rs("isValidated")) <> itsValidated Then
            ' The caller must already have called Read so that rs has a current row, and nothing
            ' is written when the flag already matches.
            Dim cn As OleDb.OleDbConnection
            Dim cmd As OleDb.OleDbCommand
            Dim sql As String

            Dim buildStr = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(buildStr)
            cn = New OleDb.OleDbConnection(buildStr.ConnectionString)
            Try
            cn.Open()

            ' OleDb binds ? parameters by position, so the AddWithValue calls must stay in this
            ' order.
            sql = "UPDATE Reports SET isValidated=? WHERE ReportID = ? "
            cmd = New OleDb.OleDbCommand(sql, cn)
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("isValidated", itsValidated)
            cmd.Parameters.AddWithValue("ReportID", rs("ReportID"))
            cmd.ExecuteNonQuery()

            Finally
            ' This runs even if the update throws, and the exception still reaches the caller.
            cn.Close()
            cn.Dispose()
            End Try
        End If

    End Sub

    Public Function AssignedEnlistedRating(ByVal theRankRate As String) As Boolean
        ' return true if a sailor in the current database is assigned the selected rate

        If Len(My.Settings.DBPath) > 0 Then
            Dim cn As OleDb.OleDbConnection
            Dim cmd As OleDb.OleDbCommand
            Dim sql As String

            Dim buildStr = IdentifySettings.AddDataSourceDBPath
            IdentifySettings.AddDBProvider(buildStr)
            cn = New OleDb.OleDbConnection(buildStr.ConnectionString)
            Try
            cn.Open()

            sql = "Select count(*) from Reports where Rate = ?"
            cmd = New OleDb.OleDbCommand(sql, cn)
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("Rate", theRankRate)
            Dim ratingCount = CInt(cmd.ExecuteScalar)

            ' The Finally block still closes the connection after this Return.
            Return If(ratingCount > 0, True, False)
            Finally
            cn.Close()
            cn.Dispose()
            End Try
        Else
            ' Without a database path the query is skipped and no rate counts as assigned.
            Return False
        End If
    End Function

End Module
