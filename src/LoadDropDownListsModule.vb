''' <summary>
''' Fills the report form's drop-down and lookup lists from an OleDb database, with one public
''' function per list. Each function runs one query on the caller's connection, reads every row with
''' a data reader, and builds a new list or array. Null columns are either skipped or turned into an
''' empty string or zero. The connection must already be open. Each function closes its reader
''' before returning, so the same connection is free for the next call. A few string lists start
''' with a blank entry; the rest hold only database values.
''' </summary>
Module LoadDropDownListsModule


    ''' <summary>
    ''' Returns the blank entry followed by the non-null BilletSubCatDn values, in BSCID order.
    ''' rptType only decides whether a "SCREENED" row appears: it is kept when rptType is "Chief"
    ''' and skipped for any other value.
    ''' </summary>
    Public Function LoadBilletSubCat(rptType As String, dbconnection As OleDb.OleDbConnection) As List(Of String)

        Dim com As New OleDb.OleDbCommand("Select * from BilletSubCat order by BSCID", dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        ' The list starts with a blank entry, so the drop-down can show no selection.
        Dim lst As New List(Of String) From {""}

        While reader.Read
            ' A null description is skipped rather than added as a blank, so the list can be
            ' shorter than the row count plus one.
            If Not reader.Item("BilletSubCatDn").Equals(DBNull.Value) Then
                ' "SCREENED" is listed only for Chief reports.
                If CStr(reader.Item("BilletSubCatDn")) <> "SCREENED" OrElse rptType = "Chief" Then
                    lst.Add(CStr(reader.Item("BilletSubCatDn")))
                End If
            End If
        End While
        ' OleDb allows only one open reader per connection, so closing it here lets the next Load
        ' function run its own query on the same connection.
        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' Same pattern as the billet list: a blank entry, then each non-null PhysicalReadinessDn in
    ''' PhysicalReadinessID order.
    ''' </summary>
    Public Function LoadPhysicalReadiness(dbconnection As OleDb.OleDbConnection) As List(Of String)

        Dim com As New OleDb.OleDbCommand("Select * from PhysicalReadiness order by PhysicalReadinessID", dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        Dim lst As New List(Of String) From {""}

        While reader.Read
            If Not reader.Item("PhysicalReadinessDn").Equals(DBNull.Value) Then lst.Add(CStr(reader.Item("PhysicalReadinessDn")))
        End While
        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' Returns a blank entry, then each non-null PromotionStatusDn ordered by PromotionID.
    ''' </summary>
    Public Function LoadPromotionStatus(dbconnection As OleDb.OleDbConnection) As List(Of String)

        Dim com As New OleDb.OleDbCommand("Select * from PromotionStatus ORDER BY PromotionID", dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        Dim lst As New List(Of String) From {""}

        While reader.Read
            If Not reader.Item("PromotionStatusDn").Equals(DBNull.Value) Then lst.Add(CStr(reader.Item("PromotionStatusDn")))
        End While
        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' evalType picks the rank filter. Chief takes enlisted grades from E7 up, Eval takes those
    ''' below E7, FitRep takes officers, and RRRankRate takes all enlisted.
    ''' </summary>
    Public Function LoadRankRating(evalType As String, dbconnection As OleDb.OleDbConnection) As List(Of RankRateClass)

        Dim strSQL As String
        ' evalType is matched exactly. In the Eval branch a grade such as 'E6' passes Grade <
        ' 'E7', and 'E7' itself goes to Chief, so the two branches split the enlisted rows between
        ' them.
        Select Case evalType
            Case "Chief"
                ' Grade is compared as text, so the order follows string comparison rather than
                ' number.
                strSQL = "Select * from RankRating Where OffEnlCd = 'E' and  Grade >= 'E7' ORDER BY RankRate"
            Case "FitRep"
                strSQL = "Select * from RankRating Where OffEnlCd = 'O' ORDER BY ID"
            Case "Eval"
                strSQL = "Select * from RankRating Where OffEnlCd = 'E' and  Grade < 'E7' ORDER BY RankRate"
            Case "RRRankRate"
                strSQL = "Select * from RankRating where OffEnlCd = 'E' order by RankRate"
            Case Else
                strSQL = ""
        End Select

        Dim com As New OleDb.OleDbCommand(strSQL, dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        Dim lst As New List(Of RankRateClass)

        While reader.Read
            ' A null id becomes 0 and other null columns become "". Only Grade is trimmed, so
            ' RankRate keeps any spaces stored in the table.
            Dim rankrate As New RankRateClass With {
                .ID = If(reader.Item("id") Is DBNull.Value, 0, CInt(reader.Item("id"))),
                .OffEnlCd = If(reader.Item("OffEnlCd").Equals(DBNull.Value) = True, "", CStr(reader.Item("OffEnlCd"))),
                .RankRate = If(reader.Item("RankRate").Equals(DBNull.Value) = True, "", CStr(reader.Item("RankRate"))),
                .RateAbv = "",
                .Grade = If(reader.Item("Grade").Equals(DBNull.Value) = True, "", Trim(CStr(reader.Item("Grade"))))
            }

            ' For every evalType other than RRRankRate, RateAbv stays "".
            With rankrate
                ' RateAbv is filled only for RRRankRate. E4 to E7 drop one trailing character, and
                ' other grades drop two. For example, "ABC1" becomes "ABC" and "ABCDE" becomes
                ' "ABC".
                If evalType = "RRRankRate" AndAlso .OffEnlCd = "E" Then
                    Select Case Trim(.Grade)
                        Case "E4", "E5", "E6", "E7"
                            ' Mid counts from 1, so the first Length - 1 characters are kept. For
                            ' example, "ABC1" has length 4, so the result is Mid("ABC1", 1, 3) =
                            ' "ABC".
                            .RateAbv = Mid(.RankRate, 1, .RankRate.Length - 1)
                        Case Else
                            .RateAbv = Mid(.RankRate, 1, .RankRate.Length - 2)
                    End Select
                End If
            End With

            ' The list receives a separate object holding the same five values as rankrate.
            lst.Add(New RankRateClass With {
                    .ID = rankrate.ID,
                    .OffEnlCd = rankrate.OffEnlCd,
                    .RankRate = rankrate.RankRate,
                    .RateAbv = rankrate.RateAbv,
                    .Grade = rankrate.Grade
                    })

        End While

        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' Returns reporting-senior rank names only, drawn from two tables. Officers come first, then
    ''' civilian grades, then the 'A' and 'B' codes.
    ''' </summary>
    Public Function LoadRepSrRanks(dbconnection As OleDb.OleDbConnection) As List(Of String)
        Dim lst As New List(Of String)

        ' AbsoluteSort sets the final order. RankRating officers get 100 plus the number after
        ' 'O', so O5 gives 105 and O10 gives 110. OtherRanks officers get 200 plus that number, so
        ' O3 gives 203. Civilians ('C' with OthRank >= 'GS12') get 300, and 'A' or 'B' rows get
        ' 400. Grades compare as text, so 'O10' sorts below 'O3' and has to be named explicitly.
        ' 'WO1' sorts above 'O3' and has to be excluded explicitly. Rows with equal AbsoluteSort
        ' have no further ordering.
        Dim strSQL As String = "SELECT " & _
                    "    ID, OffEnlCd, RankRate, Grade " & _
                    "FROM ( " & _
                    "     " & _
                    "Select " & _
                    "            ID, OffEnlCd, RankRate, Grade, " & _
                    "            ( 100 + IIf(Left(Grade, 1) = 'O', Val (Mid (Grade, 2)), 0) ) AS AbsoluteSort " & _
                    "        FROM RankRating " & _
                    "        WHERE OffEnlCd = 'O' " & _
                    "            AND ((Grade >= 'O3' AND Grade < 'W1' ) " & _
                    "                OR (Grade = 'O10')) " & _
                    "        UNION ALL " & _
                    "        SELECT " & _
                    "            OthRnkID AS ID, OffEnlCd, OthRank AS RankRate, Grade, " & _
                    "            (200 + IIf(Left(Grade, 1) = 'O', Val (Mid (Grade, 2)), 0) ) AS AbsoluteSort " & _
                    "        FROM OtherRanks " & _
                    "        WHERE OffEnlCd = 'O' " & _
                    "            And (Grade >= 'O3' Or Grade = 'O10') " & _
                    "            AND Grade <> 'WO1' " & _
                    "        UNION ALL " & _
                    "        SELECT " & _
                    "            OthRnkID AS ID, OffEnlCd, OthRank AS RankRate, Grade, " & _
                    "            300 AS AbsoluteSort " & _
                    "        FROM OtherRanks " & _
                    "        WHERE OffEnlCd = 'C' " & _
                    "            AND OthRank >= 'GS12' " & _
                    "        UNION ALL " & _
                    "        SELECT " & _
                    "            OthRnkID AS ID, OffEnlCd, OthRank AS RankRate, Grade, " & _
                    "            400 AS AbsoluteSort " & _
                    "        FROM OtherRanks " & _
                    "        WHERE OffEnlCd = 'B' " & _
                    "            OR OffEnlCd = 'A' " & _
                    ") AS SubQuery " & _
                    " ORDER BY AbsoluteSort "

        Dim cmd As New OleDb.OleDbCommand(strSQL, dbconnection)
        Dim rdr As OleDb.OleDbDataReader = cmd.ExecuteReader
        While rdr.Read
            ' Only RankRate goes into the list, and there is no leading blank entry.
            If Not rdr("RankRate").Equals(DBNull.Value) Then _
                lst.Add(CStr(rdr.Item("RankRate")))
        End While
        rdr.Close()
        rdr.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' Returns the non-null PerFormGd values ordered by PerformVal.
    ''' </summary>
    Public Function LoadTraitPerformance(dbconnection As OleDb.OleDbConnection) As List(Of String)

        Dim com As New OleDb.OleDbCommand("Select * from TraitPerformance ORDER BY PerformVal", dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        ' No blank entry here, unlike the single-choice lists.
        Dim lst As New List(Of String)

        While reader.Read
            If Not reader.Item("PerFormGd").Equals(DBNull.Value) Then lst.Add(CStr(reader.Item("PerFormGd")))
        End While
        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' Returns one TraitBlockClass per PerformanceTraits row whose ReportType equals evalType,
    ''' ordered by TraitBlockNum. An unmatched evalType gives an empty list.
    ''' </summary>
    Public Function LoadTraitBlocks(evalType As String, dbconnection As OleDb.OleDbConnection) As List(Of TraitBlockClass)

        ' OleDb binds '?' parameters by position, so the name passed to AddWithValue does not
        ' affect matching.
        Dim com As New OleDb.OleDbCommand("Select * from PerformanceTraits where ReportType = ? ORDER BY TraitBlockNum", dbconnection)
        com.Parameters.Clear()
        com.Parameters.AddWithValue("ReportType", evalType.ToString)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        ' One instance is reused for every row, which is why each row is copied into a new object
        ' before it is added.
        Dim perform As New TraitBlockClass()
        Dim lst As New List(Of TraitBlockClass)

        While reader.Read
            ' The "." and ":" suffixes are added only when the column has a value. A null value
            ' gives an empty string with no suffix.
            perform.BlockNum = If(reader.Item("TraitBlockNum").Equals(DBNull.Value) = True, "", CStr(reader.Item("TraitBlockNum")) & ".")
            perform.BlockTitle = If(reader.Item("TraitBlockTitle").Equals(DBNull.Value) = True, "", CStr(reader.Item("TraitBlockTitle")) & ":")
            perform.BlockDn = If(reader.Item("TraitBlockDn").Equals(DBNull.Value) = True, "", CStr(reader.Item("TraitBlockDn")))

            lst.Add(New TraitBlockClass With {
                    .BlockNum = perform.BlockNum,
                    .BlockTitle = perform.BlockTitle,
                    .BlockDn = perform.BlockDn
                    })

        End While
        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' Returns one PerformBlockClass per PerformTrait_vw row for evalType. Each entry carries the
    ''' trait name, grade, description and value. Null text columns become "".
    ''' </summary>
    Public Function LoadPerformanceGrades(evalType As String, dbconnection As OleDb.OleDbConnection) As List(Of PerformBlockClass)

        ' Rows are ordered by trait block first, then PerformID within each block.
        Dim com As New OleDb.OleDbCommand("Select * from PerformTrait_vw where ReportType = ? ORDER BY TraitblockNum, PerformID", dbconnection)
        com.Parameters.Clear()
        com.Parameters.AddWithValue("ReportType", evalType.ToString)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        ' One instance is filled for each row and then copied into a new object, so list entries
        ' never share it.
        Dim perform As New PerformBlockClass
        Dim lst As New List(Of PerformBlockClass)

        While reader.Read
            If Not reader.Item("TraitName").Equals(DBNull.Value) Then
                perform.PerformTrt = CStr(reader.Item("TraitName"))
            Else
                perform.PerformTrt = ""
            End If
            If Not reader.Item("PerformGd").Equals(DBNull.Value) Then
                perform.PerformGd = CStr(reader.Item("PerformGd"))
            Else
                perform.PerformGd = ""
            End If
            If Not reader.Item("Description").Equals(DBNull.Value) Then
                perform.PerformDn = CStr(reader.Item("Description"))
            Else
                perform.PerformDn = ""
            End If
            If Not reader.Item("PerformVal").Equals(DBNull.Value) Then
                ' CStr turns a numeric PerformVal into text. A value of 4 becomes "4", and callers
                ' that do arithmetic on it have to convert it back.
                perform.PerformVal = CStr(reader.Item("PerformVal"))
            Else
                ' A missing PerformVal becomes the text "0", since PerformVal is stored as a
                ' string.
                perform.PerformVal = "0"
            End If
            lst.Add(New PerformBlockClass With {
                    .PerformTrt = perform.PerformTrt,
                    .PerformGd = perform.PerformGd,
                    .PerformDn = perform.PerformDn,
                    .PerformVal = perform.PerformVal
                    })

        End While
        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''' <summary>
    ''' Returns each PromotionRecom row as a PromRecomClass ordered by PromotionVal. A null
    ''' PromotionDn becomes "" and a null PromotionVal becomes 0.
    ''' </summary>
    Public Function LoadPromotionRecommendation(dbconnection As OleDb.OleDbConnection) As List(Of PromRecomClass)

        Dim com As New OleDb.OleDbCommand("Select * from PromotionRecom ORDER BY PromotionVal", dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        ' This instance is reused for every row, so each row is copied into a new PromRecomClass.
        Dim promr As New PromRecomClass
        Dim lst As New List(Of PromRecomClass)

        While reader.Read
            If Not reader.Item("PromotionDn").Equals(DBNull.Value) Then
                promr.PromotionDn = CStr(reader.Item("PromotionDn"))
            Else
                promr.PromotionDn = ""
            End If
            If Not reader.Item("PromotionVal").Equals(DBNull.Value) Then
                ' PromotionVal is kept as an Integer here, unlike PerformVal in the performance
                ' grades, which is kept as text.
                promr.PromotionVal = CInt(reader.Item("PromotionVal"))
            Else
                promr.PromotionVal = 0
            End If
            lst.Add(New PromRecomClass With {
                    .PromotionDn = promr.PromotionDn,
                    .PromotionVal = promr.PromotionVal
                    })

        End While
        reader.Close()
        reader.Dispose()

        Return lst

    End Function

    ''-- STATE - REPORTING SENIOR
    Public Function LoadRSState(dbconnection As OleDb.OleDbConnection) As List(Of String)
        ' Returns the non-null StateCd values ordered by StateID, with no leading blank entry.
        Dim com As New OleDb.OleDbCommand("Select * from StateTbl order by StateID", dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        Dim lst As New List(Of String)

        While reader.Read
            If Not reader.Item("StateCd").Equals(DBNull.Value) Then lst.Add(CStr(reader.Item("StateCd")))
        End While
        reader.Close()
        reader.Dispose()

        Return lst
    End Function

    ''-- WARFARE DEVICES - VIEW 
    Public Function LoadWarfareDevices(dbconnection As OleDb.OleDbConnection) As String()
        ' Returns the WfDesig values as an array in WfDesig order, one element per row.
        Dim com As New OleDb.OleDbCommand("Select * from WarfareDevices order by WfDesig", dbconnection)
        Dim reader As OleDb.OleDbDataReader = com.ExecuteReader
        ' The result stays Nothing when the table has no rows, not an empty array.
        Dim values() As String = Nothing
        Dim count As Integer = 0
        While reader.Read
            ' Array.Resize creates the array on the first row and grows it by one element for each
            ' row after that.
            Array.Resize(values, count + 1)
            values(count) = CStr(reader.Item("WfDesig"))
            ' count always equals the number of filled elements. After three rows, values has
            ' length 3 and count is 3.
            count += 1
        End While
        reader.Close()
        reader.Dispose()

        ' Callers that read Length or loop over the result need to handle the Nothing returned for
        ' an empty table.
        Return values
    End Function

End Module
