' Draws the second page of a chief's report onto a print page from one stored report record. Two
' databases are used in turn. The first supplies the trait-grade and promotion lookup lists, which
' fill the module's shared performBlockArray and promRecomArray. The second supplies the report
' row named by NF_Main.tbRptId. Each stored value is then drawn at a fixed page coordinate. The
' trait scores are also averaged, both on their own and merged with the folder totals that
' CalcChiefFolderTraits leaves in NF_Main.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports BELREBEX.CalculationFunctions
Imports BELREBEX.ChiefControllerModule
Imports BELREBEX.IdentifySettings
Imports BELREBEX.LoadDropDownListsModule
Imports BELREBEX.ProceduresModule
Imports System.Convert

Partial Public Module PrintModule

    ''' <summary>
    ''' PrintPage handler for this page. It sets no HasMorePages value, so the page count depends on
    ''' the caller's print setup.
    ''' </summary>
    Public Sub NF_ChiefPage2Data(sender As Object, ev As PrintPageEventArgs)

        Dim cl As OleDbDataReader

        ' With no database path configured, the handler returns before opening anything and the
        ' page is left blank.
        If Len(My.Settings.DBPath) <= 0 Then
            Exit Sub
        End If

        ' This first connection, built by AddDataSourceDBPathDte, only loads the lookup lists. It
        ' is closed before the report row is read from the AddDataSourceDBPath database.
        Dim connectionStringBuilder As OleDb.OleDbConnectionStringBuilder = AddDataSourceDBPathDte
        AddDBProvider(connectionStringBuilder)

        Dim connection As New OleDbConnection(connectionStringBuilder.ConnectionString)
        connection.Open()

        ' The shared list is cleared before refilling, so repeated prints do not stack copies of
        ' the same blocks. Each Find below returns only the first match.
        performBlockArray.Clear()
        Dim performArr As List(Of PerformBlockClass) = LoadPerformanceGrades("Chief", connection)
        For Each performBlockCode As PerformBlockClass In performArr
            performBlockArray.Add(performBlockCode)
        Next

        ' Cleared and refilled the same way as performBlockArray. The later lookup by PromotionVal
        ' relies on it being current.
        promRecomArray.Clear()
        Dim promArr As List(Of PromRecomClass) = LoadPromotionRecommendation(connection)
        For Each promCode As PromRecomClass In promArr
            promRecomArray.Add(promCode)
        Next

        connection.Close()
        connection.Dispose()

        Dim connectionStringBuilder1 As OleDb.OleDbConnectionStringBuilder = AddDataSourceDBPath
        AddDBProvider(connectionStringBuilder1)

        Dim conn As New OleDbConnection(connectionStringBuilder1.ConnectionString)
        ' The reader variable is declared outside the Try. If Open or ExecuteReader fails, cl is
        ' still Nothing and the Finally check skips closing it.
        Try
        conn.Open()

        Dim cd As New OleDbCommand("Select * from Reports where ReportId = ? ", conn)
        cd.Parameters.Clear()
        ' tbRptId must hold a whole number; CInt throws on any other text before the query runs.
        cd.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))
        cl = cd.ExecuteReader()
        ' Only the first matching row is printed. When no row matches, nothing is drawn and the
        ' Finally block still releases the connection.
        If cl.HasRows Then
            cl.Read()

            If Not CBool(cl("isValidated")) Then
            End If

            If Not IsDBNull(cl("FullName")) Then
                ev.Graphics.DrawString(CStr(cl("FullName")), UseCNFont12, Brushes.Black, 29, 46, New StringFormat())
            End If
            If Not IsDBNull(cl("rate")) Then
                ev.Graphics.DrawString(CStr(cl("rate")), UseCNFont12, Brushes.Black, 407, 46, New StringFormat())
            End If
            If Not IsDBNull(cl("desig")) Then
                ev.Graphics.DrawString(CStr(cl("Desig")), UseCNFont12, Brushes.Black, 498, 46, New StringFormat())
            End If
            If Not IsDBNull(cl("SSN")) Then
                ev.Graphics.DrawString(FillSocSecNmb(cl("SSN"), 9, True), UseCNFont12, Brushes.Black, 637, 46, New StringFormat())
            End If

            ' Only entries 4 to 7 are used, as the top edges of the three trait rows; each row
            ' ends where the next begins. All three rows are 154 high. For EO, the grade sits at
            ' y=105, the description box starts at y=120 with height 251-97-23=131, and the score
            ' at y=231.
            Dim g(7) As Integer
            g(0) = 0
            g(1) = 0
            g(2) = 0
            g(3) = 0
            g(4) = 97
            g(5) = 251
            g(6) = 405
            g(7) = 559

            Dim br As PerformBlockClass = New PerformBlockClass()

            If Not IsDBNull(cl("eo")) Then
                ' The block is looked up by trait and stored value; the value is also summed into the
                ' average below.
                br = performBlockArray.Find(Function(p) p.PerformTrt = "EO" AndAlso p.PerformVal = CInt(cl("eo")))
                ' This needs performBlockArray to contain a block for this trait and value;
                ' otherwise Find yields Nothing and reading br's members throws.
                ev.Graphics.DrawString(br.PerformGd, UseTNRFont8fB, Brushes.Black, 176, g(4) + 8, New StringFormat())
                ev.Graphics.DrawString(br.PerformDn, UseTNRFont6, Brushes.Black, New RectangleF(176, g(4) + 23, 155, g(5) - g(4) - 23))
                ev.Graphics.DrawString(br.PerformVal, UseTNRFont10fB, Brushes.Black, 308, g(5) - 20, New StringFormat())
            Else
                ev.Graphics.DrawString("NOB", UseTNRFont8fB, Brushes.Black, 176, g(4) + 8, New StringFormat())
                ev.Graphics.DrawString("0.0", UseTNRFont10fB, Brushes.Black, 308, g(5) - 20, New StringFormat())
            End If
            ' The three comment lines of a row start 8, 57 and 106 below the row top, 49 apart,
            ' each in a 450x30 box at x=341.
            If Not IsDBNull(cl("eoDN1")) Then
                ev.Graphics.DrawString(CStr(cl("eoDN1")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(4) + 8, 450, 30))
            End If
            If Not IsDBNull(cl("eoDN2")) Then
                ev.Graphics.DrawString(CStr(cl("eoDN2")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(4) + 57, 450, 30))
            End If
            If Not IsDBNull(cl("eoDN3")) Then
                ev.Graphics.DrawString(CStr(cl("eoDN3")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(4) + 106, 450, 30))
            End If

            ' Same layout as the EO row, shifted down one row using g(5) and g(6).
            If Not IsDBNull(cl("team")) Then
                br = performBlockArray.Find(Function(p) p.PerformTrt = "TEAM" AndAlso p.PerformVal = CInt(cl("team")))
                ev.Graphics.DrawString(br.PerformGd, UseTNRFont8fB, Brushes.Black, 176, g(5) + 8, New StringFormat())
                ev.Graphics.DrawString(br.PerformDn, UseTNRFont6, Brushes.Black, New RectangleF(176, g(5) + 23, 155, g(6) - g(5) - 23))
                ev.Graphics.DrawString(br.PerformVal, UseTNRFont10fB, Brushes.Black, 308, g(6) - 20, New StringFormat())
            Else
                ev.Graphics.DrawString("NOB", UseTNRFont8fB, Brushes.Black, 176, g(5) + 8, New StringFormat())
                ev.Graphics.DrawString("0.0", UseTNRFont10fB, Brushes.Black, 308, g(6) - 20, New StringFormat())
            End If
            If Not IsDBNull(cl("teamDN1")) Then
                ev.Graphics.DrawString(CStr(cl("teamDN1")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(5) + 8, 450, 30))
            End If
            If Not IsDBNull(cl("teamDN2")) Then
                ev.Graphics.DrawString(CStr(cl("teamDN2")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(5) + 57, 450, 30))
            End If
            If Not IsDBNull(cl("teamDN3")) Then
                ev.Graphics.DrawString(CStr(cl("teamDN3")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(5) + 106, 450, 30))
            End If

            ' Same layout again for the third row, bounded by g(6) and g(7).
            If Not IsDBNull(cl("mil")) Then
                br = performBlockArray.Find(Function(p) p.PerformTrt = "MIL" AndAlso p.PerformVal = CInt(cl("mil")))
                ev.Graphics.DrawString(br.PerformGd, UseTNRFont8fB, Brushes.Black, 176, g(6) + 8, New StringFormat())
                ev.Graphics.DrawString(br.PerformDn, UseTNRFont6, Brushes.Black, New RectangleF(176, g(6) + 23, 155, g(7) - g(6) - 23))
                ev.Graphics.DrawString(br.PerformVal, UseTNRFont10fB, Brushes.Black, 308, g(7) - 20, New StringFormat())
            Else
                ev.Graphics.DrawString("NOB", UseTNRFont8fB, Brushes.Black, 176, g(6) + 8, New StringFormat())
                ev.Graphics.DrawString("0.0", UseTNRFont10fB, Brushes.Black, 308, g(7) - 20, New StringFormat())
            End If

            If Not IsDBNull(cl("milDN1")) Then
                ev.Graphics.DrawString(CStr(cl("milDN1")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(6) + 8, 450, 30))
            End If
            If Not IsDBNull(cl("milDN2")) Then
                ev.Graphics.DrawString(CStr(cl("milDN2")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(6) + 57, 450, 30))
            End If
            If Not IsDBNull(cl("milDN3")) Then
                ev.Graphics.DrawString(CStr(cl("milDN3")), UseCNFont9d65, Brushes.Black, New RectangleF(341, g(6) + 106, 450, 30))
            End If

            'comments
            If Not IsDBNull(cl("comments")) Then
                ev.Graphics.DrawString(CStr(cl("comments")), UseCNFont10, Brushes.Black, New RectangleF(26, 590, 760, 115))
            End If

            If Not IsDBNull(cl("promotionrecom")) Then
                ' As with the trait rows, the stored value must exist in promRecomArray for the
                ' description to be read.
                Dim pr As PromRecomClass = promRecomArray.Find(Function(p) p.PromotionVal = CInt(cl("promotionrecom")))
                ev.Graphics.DrawString(pr.PromotionDn, UseCNFont9, Brushes.Black, 112, 748, New StringFormat())
            Else
                ev.Graphics.DrawString("NOB", UseCNFont12, Brushes.Black, 112, 748, New StringFormat())
            End If

            ' c1 counts and c2 sums the seven trait scores. These include prof, mis, lead and tac,
            ' which are not drawn on this page. Null or zero scores are left out. For example,
            ' prof=5, eo=4, team=3 and the rest zero give c1=3, c2=12, so d2=4.00.
            Dim c1 As Integer = 0
            Dim c2 As Integer = 0
            If Not IsDBNull(cl("prof")) AndAlso CInt(cl("prof")) > 0 Then
                c1 += 1
                c2 += CInt(cl("prof"))
            End If
            If Not IsDBNull(cl("eo")) AndAlso CInt(cl("eo")) > 0 Then
                c1 += 1
                c2 += CInt(cl("eo"))
            End If
            If Not IsDBNull(cl("mil")) AndAlso CInt(cl("mil")) > 0 Then
                c1 += 1
                c2 += CInt(cl("mil"))
            End If
            If Not IsDBNull(cl("team")) AndAlso CInt(cl("team")) > 0 Then
                c1 += 1
                c2 += CInt(cl("team"))
            End If
            If Not IsDBNull(cl("mis")) AndAlso CInt(cl("mis")) > 0 Then
                c1 += 1
                c2 += CInt(cl("mis"))
            End If
            If Not IsDBNull(cl("lead")) AndAlso CInt(cl("lead")) > 0 Then
                c1 += 1
                c2 += CInt(cl("lead"))
            End If
            If Not IsDBNull(cl("tac")) AndAlso CInt(cl("tac")) > 0 Then
                c1 += 1
                c2 += CInt(cl("tac"))
            End If

            Dim d2 As Double = 0.0
            ' The guard keeps d2 at 0.0 when no trait was scored, avoiding a division by zero.
            If c1 > 0 Then
                d2 = CDbl(c2) / CDbl(c1)
            End If

            If Not IsDBNull(cl("SummaryRank")) Then
                ev.Graphics.DrawString(CStr(cl("SummaryRank")), UseCNFont10, Brushes.Black, 135, 773, New StringFormat())
            End If

            ' If Rate is blank, rrc stays this new empty instance and is still passed on. If Rate
            ' is set but has no match in rankRateArray, Find returns Nothing and the rank falls
            ' back to "0".
            Dim rrc As RankRateClass = New RankRateClass()
            If Not IsDBNull(cl("Rate")) AndAlso Len(Trim(CStr(cl("Rate")))) > 0 Then
                rrc = rankRateArray.Find(Function(p) p.RankRate = CStr(cl("Rate")))
            End If

            Dim sRank42 As String
            If Not IsDBNull(rrc) AndAlso (rrc IsNot Nothing) Then
                sRank42 = CStr(ChiefSummaryRankingofBlock42(rrc.Grade, CStr(cl("Parent"))))
            Else
                sRank42 = "0"
            End If

            ev.Graphics.DrawString(sRank42, UseCNFont10, Brushes.Black, 230, 773, New StringFormat())

            ' The trait average is printed only when a nonzero promotion recommendation is stored.
            ' Otherwise 0.00 is printed in the same spot.
            If Not IsDBNull(cl("promotionrecom")) AndAlso CInt(cl("promotionrecom")) <> 0 Then
                ev.Graphics.DrawString(d2.ToString("f"), UseCNFont12, Brushes.Black, 313, 771, New StringFormat())
            Else
                ev.Graphics.DrawString((0).ToString("f"), UseCNFont12, Brushes.Black, 313, 771, New StringFormat())
            End If

            If Not IsDBNull(cl("RSCA")) Then
                ev.Graphics.DrawString(CDbl(cl("RSCA")).ToString("f"), UseCNFont10, Brushes.Black, 490, 748, New StringFormat())
            End If

            'RSCA Page2Item44
            Dim d As Double = 0.0
            ' Called before the folder trait count and sum are read from NF_Main, so the merged
            ' average uses totals for the current report.
            CalcChiefFolderTraits()
            If CInt(NF_Main.tbFolderTraitCnt.Text) > 0 Then
                ' The folder totals and this report's totals are merged before dividing. With a
                ' folder sum of 30 over 8 traits plus c2=12 over c1=3, the result is 42/11 = 3.82.
                ' When the folder count is zero, d2 is printed instead.
                d = CDbl(CInt(NF_Main.tbFolderTraitSum.Text) + c2) / CDbl(CInt(NF_Main.tbFolderTraitCnt.Text) + c1)
                ev.Graphics.DrawString(d.ToString("f"), UseCNFont10, Brushes.Black, 490, 773, New StringFormat())
            Else
                ev.Graphics.DrawString(d2.ToString("f"), UseCNFont10, Brushes.Black, 490, 773, New StringFormat())
            End If

            If Not IsDBNull(cl("recommenda")) Then
                ev.Graphics.DrawString(CStr(cl("recommenda")), UseCNFont10, Brushes.Black, New RectangleF(600, 750, 184, 20))
            End If
            If Not IsDBNull(cl("recommendb")) Then
                ev.Graphics.DrawString(CStr(cl("recommendb")), UseCNFont10, Brushes.Black, New RectangleF(600, 775, 184, 20))
            End If

            ' The five summary values share one line at y=815. Each raw field goes through
            ' Sanitize before FormatTextNumber.
            ev.Graphics.DrawString(FormatTextNumber(Sanitize(cl("summarysp"))), UseCNFont12, Brushes.Black, 181, 815, New StringFormat())
            ev.Graphics.DrawString(FormatTextNumber(Sanitize(cl("summaryprog"))), UseCNFont12, Brushes.Black, 261, 815, New StringFormat())
            ev.Graphics.DrawString(FormatTextNumber(Sanitize(cl("summaryprom"))), UseCNFont12, Brushes.Black, 331, 815, New StringFormat())
            ev.Graphics.DrawString(FormatTextNumber(Sanitize(cl("summarymp"))), UseCNFont12, Brushes.Black, 403, 815, New StringFormat())
            ev.Graphics.DrawString(FormatTextNumber(Sanitize(cl("summaryep"))), UseCNFont12, Brushes.Black, 477, 815, New StringFormat())

            ' The reporting senior's name, grade, command and UIC fields are combined into one
            ' string. It is drawn only when something other than spaces remains.
            Dim rst As String = CombineRSInfoFields(cl("RRSFI"), cl("RRSMI"), cl("RRSLastName"), cl("rrsgrade"),
                                                    cl("RRSCommand"), cl("rrsuic"))
            If Len(Trim(rst)) > 0 Then
                ev.Graphics.DrawString(rst, UseCNFont10, Brushes.Black, New RectangleF(24, 965, 475, 40))
            End If

            ' The two statement boxes are checked independently, so either, both or neither may be
            ' marked.
            If CBool(cl("statementyes")) Then
                ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 328, 858, New StringFormat())
            End If
            If CBool(cl("statementno")) Then
                ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 438, 858, New StringFormat())
            End If

            'reporting senior address
            Dim st As String = BuildRSAddressToPrint(cl, "Chief")
            ev.Graphics.DrawString(st, UseCNFont10, Brushes.Black, 501, 915, New StringFormat())

            'phone numbers
            Dim uPhn As String = Sanitize(cl("rsphone"))
            ' Each number is formatted only when its sanitized value is not blank. The DSN line is
            ' drawn 20 below the phone line.
            If Not String.IsNullOrWhiteSpace(uPhn) Then
                Dim fPhn As String = FormatStringNumbers("Phone", uPhn)
                ev.Graphics.DrawString(fPhn, UseCNFont10, Brushes.Black, 561, 975, New StringFormat())
            End If
            uPhn = Sanitize(cl("rsdsn"))
            If Not String.IsNullOrWhiteSpace(uPhn) Then
                Dim fPhn As String = FormatStringNumbers("DSN", uPhn)
                ev.Graphics.DrawString(fPhn, UseCNFont10, Brushes.Black, 561, 995, New StringFormat())
            End If

        End If
        Finally
            ' Runs even if drawing throws, so the reader is closed before the connection that owns
            ' it is closed and disposed.
            If cl IsNot Nothing Then cl.Close()
            conn.Close()
            conn.Dispose()
        End Try

    End Sub

End Module
