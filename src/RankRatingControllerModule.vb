''' <summary>
''' Reads, adds and removes RankRating records for the NF_RankRate form through OleDb. Each method
''' opens its own connection from the string built by AddDataSourceDBPathDte after AddDBProvider is
''' applied to it. PopulateRankRate refills the form's grid and rrRankRateArray from LoadRankRating.
''' InsertRankRate builds a row from the form's text boxes. DeleteRateRank removes rows that match
''' all three values the caller passes.
''' </summary>
Module RankRatingControllerModule
    Public Sub PopulateRankRate()

        Dim openConnection As New OleDb.OleDbConnection

        Dim dbSourcePath = AddDataSourceDBPathDte
        AddDBProvider(dbSourcePath)
        openConnection.ConnectionString = dbSourcePath.ConnectionString

        ' Open Database.
        Try
            openConnection.Open()
        Catch exceptionObject As InvalidOperationException
            openConnection.Close()
            openConnection.Dispose()
            dbType = Nothing
            Exit Sub
        End Try
        ' Clear datagridview.
        NF_RankRate.DataGridView1.Rows.Clear()
        ' Both are cleared and then filled in the same loop, so grid row n and list item n come
        ' from the same record.
        rrRankRateArray.Clear()
        ' Place rank rating in datagridview.
        For Each rR In LoadRankRating("RRRankRate", openConnection)
            rrRankRateArray.Add(rR)
            ' Grid columns are filled in the order OffEnlCd, RankRate, Grade.
            Dim row As String() = {rR.OffEnlCd, rR.RankRate, rR.Grade}
            NF_RankRate.DataGridView1.Rows.Add(row)
        Next
        ' Close database.
        openConnection.Close()

    End Sub
    Public Sub InsertRankRate()

        Dim addConnection As New OleDb.OleDbConnection
        Dim addCommand As OleDb.OleDbCommand

        Dim dbSourcePath = AddDataSourceDBPathDte
        AddDBProvider(dbSourcePath)
        addConnection.ConnectionString = dbSourcePath.ConnectionString
        Try
        addConnection.Open()
        ' OleDb binds ? placeholders by position, not by name, so the parameters below must be
        ' added in the same order as the column list.
        addCommand = New OleDb.OleDbCommand("INSERT into RankRating " &
                                            "(OffEnlCd, RankRate, Grade) " &
                                            "VALUES (?, ?, ?) ", addConnection)
        addCommand.Parameters.Clear()
        ' Every inserted row gets OffEnlCd "E"; only RankRate and Grade come from the form, with
        ' surrounding spaces trimmed.
        addCommand.Parameters.AddWithValue("OffEnlCd", "E")
        addCommand.Parameters.AddWithValue("RankRate", Trim(NF_RankRate.tbRRankRate.Text))
        addCommand.Parameters.AddWithValue("Grade", Trim(NF_RankRate.tbRRGrade.Text))
        addCommand.ExecuteNonQuery()
        Finally
            If addCommand IsNot Nothing Then addCommand.Dispose()
            addConnection.Close()
            addConnection.Dispose()
        End Try

    End Sub
    Public Sub DeleteRateRank(sOffEnlCd As String, sRankRating As String, sGrade As String)

        Dim deleteConnection As New OleDb.OleDbConnection
        Dim deleteCommand As OleDb.OleDbCommand

        Dim dbSourcePath = AddDataSourceDBPathDte
        AddDBProvider(dbSourcePath)
        deleteConnection.ConnectionString = dbSourcePath.ConnectionString
        Try
        deleteConnection.Open()
        ' A row is deleted only when all three columns match exactly; if none match, nothing is
        ' removed and no error is raised.
        deleteCommand = New OleDb.OleDbCommand("DELETE from RankRating " &
                                               "WHERE OffEnlCd = ? and RankRate = ? and Grade = ? ", deleteConnection)
        deleteCommand.Parameters.Clear()
        deleteCommand.Parameters.AddWithValue("OffEnlCd", sOffEnlCd)
        deleteCommand.Parameters.AddWithValue("RankRate", sRankRating)
        deleteCommand.Parameters.AddWithValue("Grade", sGrade)
        deleteCommand.ExecuteNonQuery()
        Finally
            deleteConnection.Close()
            deleteConnection.Dispose()
        End Try

    End Sub


End Module
