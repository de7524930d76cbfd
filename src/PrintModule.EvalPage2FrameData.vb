' Prints the second page of an evaluation form in two passes that share one coordinate system. One
' routine draws the empty form: the border, the section dividers, the column dividers and the
' empty check boxes. The other reads one row from the Reports table and writes its values into
' that form. It finds the row from the number in NF_Main.tbRptId, marks check boxes with an X
' placed just inside the boxes the first routine draws, averages the numeric score columns, and
' wraps long text either in a layout rectangle or by hand. Both routines have the PrintPage
' handler signature and draw only on ev.Graphics; all coordinates are hard-coded, so moving a box
' in one routine means moving the matching text in the other.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports BELREBEX.CalculationFunctions
Imports BELREBEX.IdentifySettings
Imports BELREBEX.ProceduresModule

Partial Public Module PrintModule

    ''' <summary>
    ''' Draws the blank grid only and reads no data, so every call draws the same lines and boxes;
    ''' the outer border spans x 24 to 785 and y 31 to 1035 in the page's units.
    ''' </summary>
    Public Sub NF_EvalPage2Frame(sender As Object, ev As PrintPageEventArgs)
        ' Frame.

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 31), New Point(24, 1035)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 1035), New Point(785, 1035)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 31), New Point(785, 31)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(785, 31), New Point(785, 1035)})

        ' Full-width dividers from here down split the page into horizontal bands, for example 63
        ' to 349 for the two check-box rows and 430 to 729 for the band where the data routine
        ' writes the comments starting at y 458 or 468.
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 63), New Point(785, 63)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 97), New Point(785, 97)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 181), New Point(785, 181)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 349), New Point(785, 349)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 430), New Point(785, 430)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 729), New Point(785, 729)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 786), New Point(785, 786)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 819), New Point(785, 819)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 888), New Point(785, 888)})
        ' This divider stops at x 535, where the vertical columns of the band end, so the area to
        ' its right stays open for the address block that the data routine prints at (538, 834).
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 852), New Point(535, 852)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(24, 954), New Point(785, 954)})
        ' This short line, with the vertical line at x 623 drawn further down, closes off the cell
        ' where the data routine writes the total average at (570, 932).
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(425, 928), New Point(623, 928)})

        '  top section

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(402, 31), New Point(402, 63)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(493, 31), New Point(493, 63)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(633, 31), New Point(633, 63)})

        ' Each of these five dividers sits just right of a check box: the box at x 102 is 20 wide
        ' and ends at 122, before the divider at 125; likewise 301 before 304, 351 before 354, 542
        ' before 544, 591 before 594, and 782 before the border at 785.
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(125, 63), New Point(125, 349)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(304, 63), New Point(304, 349)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(354, 63), New Point(354, 349)})

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(544, 63), New Point(544, 349)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(594, 63), New Point(594, 349)})

        '  total time line

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(153, 350), New Point(153, 430)})

        '   promotion line

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(300, 404), New Point(300, 430)})

        '   not observed line

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(444, 350), New Point(444, 430)})

        '   promotion recommend

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(112, 786), New Point(112, 888)})
        ' These seven dividers, about 70 apart, make the columns of the band from y 786 to 888.
        ' The data routine's X marks on y 827, at x 137, 207, 278, 349, 419 and 489, fall one in
        ' each column.
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(183, 786), New Point(183, 888)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(253, 786), New Point(253, 888)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(324, 786), New Point(324, 888)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(395, 786), New Point(395, 888)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(465, 786), New Point(465, 888)})
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(535, 786), New Point(535, 888)})

        '  promotion recommend

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(623, 928), New Point(623, 954)})

        '  fleet status

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(425, 889), New Point(425, 1035)})

        '  x

        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(112, 852), New Point(183, 888)})
        ' Together with the line above, the two diagonals cross out the cell from x 112 to 183 and
        ' y 852 to 888; the summary values in that row start one column further right, at x 206.
        ev.Graphics.DrawLines(Pens.Black,
                              New Point() {New Point(112, 888), New Point(183, 852)})

        ' check boxes on eval page 2

        ev.Graphics.DrawRectangle(Pens.Black, 102, 159, 20, 17)
        ' Each box in this row is 20 by 17 at y 159. The data routine marks at most one of them
        ' from the team column, drawing its X 1 to 3 units inside the box's left edge.
        ev.Graphics.DrawRectangle(Pens.Black, 281, 159, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 159, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 522, 159, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 159, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 159, 20, 17)

        ' This second row mirrors the first at y 328 and is marked from the lead column.
        ev.Graphics.DrawRectangle(Pens.Black, 102, 328, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 328, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 328, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 522, 328, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 328, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 328, 20, 17)

        ' This wider 50 by 18 box holds the averaged score, which the data routine prints at (63,
        ' 408).
        ev.Graphics.DrawRectangle(Pens.Black, 60, 408, 50, 18)

        ' These are the two retention boxes; their X marks are drawn 3 units in, at x 637 and 748.
        ev.Graphics.DrawRectangle(Pens.Black, 634, 797, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 745, 797, 20, 17)

        ' These are the two statement boxes, 34 wide; their X marks are drawn 9 units in, at x 176
        ' and 387.
        ev.Graphics.DrawRectangle(Pens.Black, 167, 979, 34, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 378, 979, 34, 17)

    End Sub

    ''' <summary>
    ''' Reads the one report whose ReportId matches NF_Main.tbRptId and draws its values at fixed
    ''' positions inside the grid from NF_EvalPage2Frame. Nothing is drawn, not even an error text,
    ''' when the database path setting is empty or when no row matches.
    ''' </summary>
    Public Sub NF_EvalPage2Data(sender As Object, ev As PrintPageEventArgs)
        'Data
        Dim sumProf As Integer
        ' These hold the count and sum of the positive score columns; they feed both the page
        ' average and the combined average near the end.
        Dim cntProf As Integer
        Dim rsAddress As String

        ' The path is checked before any connection object exists, so this early exit needs no
        ' cleanup.
        If Len(My.Settings.DBPath) <= 0 Then Exit Sub

        Dim OleDbConnection As OleDbConnection
        OleDbConnection = New OleDbConnection

        ' AddDBProvider must be applied to this value before its ConnectionString is read on the
        ' next lines; otherwise the connection would get a string without the provider part.
        Dim OleDbConnectionString = AddDataSourceDBPath                         'add the location of the database

        AddDBProvider(OleDbConnectionString)                                    'add on the database provider for the type of file

        OleDbConnection.ConnectionString = OleDbConnectionString.ConnectionString
        ' The reader starts as Nothing so that the Finally block can tell whether ExecuteReader
        ' was ever reached.
        Dim ThisReader As OleDbDataReader = Nothing
        Try
        OleDbConnection.Open()

        Dim ThisCommand As OleDbCommand
        ' OleDb binds "?" placeholders by position, so the parameter name given below is only a
        ' label; the order of added parameters is what counts.
        ThisCommand = New OleDbCommand("Select * from Reports where ReportId = ? ", OleDbConnection)
        ThisCommand.Parameters.Clear()
        ' CInt throws on text that is not numeric; because this is inside the Try, the Finally
        ' block still closes the connection.
        ThisCommand.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))

        ThisReader = ThisCommand.ExecuteReader()

        ' Only the first matching row is read, and any further rows are ignored.
        If ThisReader.HasRows Then
            ThisReader.Read()

            ' not written to rpt

            If CBool(ThisReader.Item("isValidated")) = True Then
            End If

            If IsDBNull(ThisReader.Item("FullName")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("FullName")), UseCNFont12, Brushes.Black, 29,
                                       46, New StringFormat)
            End If
            If IsDBNull(ThisReader.Item("rate")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("rate")), UseCNFont12, Brushes.Black, 407,
                                       46, New StringFormat)
            End If
            If IsDBNull(ThisReader.Item("desig")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("Desig")), UseCNFont12, Brushes.Black, 498,
                                       46, New StringFormat)
            End If
            If IsDBNull(ThisReader.Item("SSN")) = False Then
                ev.Graphics.DrawString(FillSocSecNmb(ThisReader.Item("SSN"), 9, True), UseCNFont12, Brushes.Black, 637,
                                       46, New StringFormat)
            End If

            If IsDBNull(ThisReader.Item("team")) = False Then
                ' The team value picks one of the six boxes at y 159; a value outside 0 to 5
                ' matches no Case and leaves every box empty.
                Select Case CInt(ThisReader.Item("team"))
                    Case = 0
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 159, New StringFormat)

                    Case = 1
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 159, New StringFormat)

                    Case = 2
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 159, New StringFormat)

                    Case = 3
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 159, New StringFormat)

                    Case = 4
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 159, New StringFormat)

                    Case = 5
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 159, New StringFormat)
                End Select
            End If

            If IsDBNull(ThisReader.Item("lead")) = False Then
                ' This uses the same 0 to 5 mapping as team, applied to the second row of boxes at
                ' y 328.
                Select Case CInt(ThisReader.Item("lead"))
                    Case = 0
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 328, New StringFormat)

                    Case = 1
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 328, New StringFormat)

                    Case = 2
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 328, New StringFormat)

                    Case = 3
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 328, New StringFormat)

                    Case = 4
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 328, New StringFormat)

                    Case = 5
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 328, New StringFormat)
                End Select
            End If

            ' The counters are reset before the scores are summed, so the average covers only this
            ' row.
            cntProf = 0
            sumProf = 0

            ' A score counts only when it is not null and above zero, so a 0 is treated like a
            ' missing score and does not pull the average down.
            If IsDBNull(ThisReader.Item("prof")) = False Then
                If CInt(ThisReader.Item("prof")) > 0 Then
                    cntProf = cntProf + 1
                    sumProf = sumProf + CInt(ThisReader.Item("prof"))
                End If
            End If

            If IsDBNull(ThisReader.Item("qual")) = False Then
                If CInt(ThisReader.Item("qual")) > 0 Then
                    cntProf = cntProf + 1
                    sumProf = sumProf + CInt(ThisReader.Item("qual"))
                End If
            End If

            If IsDBNull(ThisReader.Item("eo")) = False Then
                If CInt(ThisReader.Item("eo")) > 0 Then
                    cntProf = cntProf + 1
                    sumProf = sumProf + CInt(ThisReader.Item("eo"))
                End If
            End If

            If IsDBNull(ThisReader.Item("mil")) = False Then
                If CInt(ThisReader.Item("mil")) > 0 Then
                    cntProf = cntProf + 1
                    sumProf = sumProf + CInt(ThisReader.Item("mil"))
                End If
            End If

            If IsDBNull(ThisReader.Item("pa")) = False Then
                If CInt(ThisReader.Item("pa")) > 0 Then
                    cntProf = cntProf + 1
                    sumProf = sumProf + CInt(ThisReader.Item("pa"))
                End If
            End If

            ' The team and lead values that chose check boxes above also enter the average here
            ' under the same above-zero rule, so a team of 0 marks the first box but adds nothing.
            If IsDBNull(ThisReader.Item("team")) = False Then
                If CInt(ThisReader.Item("team")) > 0 Then
                    cntProf = cntProf + 1
                    sumProf = sumProf + CInt(ThisReader.Item("team"))
                End If
            End If
            If IsDBNull(ThisReader.Item("lead")) = False Then
                If CInt(ThisReader.Item("lead")) > 0 Then
                    cntProf = cntProf + 1
                    sumProf = sumProf + CInt(ThisReader.Item("lead"))
                End If
            End If

            ' Example: prof 4, qual 3, eo 0, mil 5, pa null, team 2 and lead 0 give a count of 4
            ' and a sum of 14, so 3.5 is printed in fixed-point form as 3.50. With no positive
            ' score, avg stays 0.0 and there is no division by zero.
            Dim avg = 0.0
            If cntProf > 0 Then avg = CDbl(sumProf) / CDbl(cntProf)
            ev.Graphics.DrawString(avg.ToString("f"), UseCNFont12, Brushes.Black, 63, 408, New StringFormat)

            ' strings
            If IsDBNull(ThisReader.Item("recommenda")) = False Then
                ' Drawing into a RectangleF wraps the text at word breaks and clips anything past
                ' the 145 by 50 box.
                ev.Graphics.DrawString(CStr(ThisReader.Item("recommenda")), UseCNFont10, Brushes.Black,
                                       New RectangleF(156, 394, 145, 50))
            End If
            If IsDBNull(ThisReader.Item("recommendb")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("recommendb")), UseCNFont10, Brushes.Black,
                                       New RectangleF(304, 394, 145, 50))
            End If
            If IsDBNull(ThisReader.Item("rater")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("rater")), UseCNFont12, Brushes.Black, 449, 413,
                                       New StringFormat)
            End If
            If IsDBNull(ThisReader.Item("comments")) = False Then
                ' New line added so that the comments can be either the current or the old pitch
                Dim font = UseCNFont9
                ' These defaults serve the 9-pitch layout; the 12-pitch branch below replaces all
                ' three before drawing.
                Dim yPos = 458
                Dim height = 260

                ' If the setting for this report is 12 pitch then change the settings here
                If Not IsDBNull(ThisReader.Item("commentspitch")) AndAlso
                   CStr(ThisReader.Item("commentspitch")) IsNot Nothing AndAlso
                   CStr(ThisReader.Item("commentspitch")).StartsWith("12") Then
                    ' The 12-pitch layout uses the larger font and a box 10 units lower and 15
                    ' units taller, and it lays out lines by hand instead of using a layout
                    ' rectangle.
                    font = UseCNFont10
                    yPos = 468
                    height = 275
                    Dim comments0 As String = CStr(ThisReader.Item("comments"))
                    Dim width = 715
                    Dim lineHeight As Single = font.GetHeight(ev.Graphics)
                    ' Lines are spaced at 82 percent of the font height, tighter than DrawString
                    ' would space them, so more lines fit in the same box.
                    Dim increment As Single = lineHeight * 0.82F

                    ' hyphens will not be handled for simplicity; manually set line breaks.
                    Dim paragraphs() As String = comments0.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
                    ' CRLF, CR and LF are all normalized to LF before splitting, so each hard
                    ' break starts a new paragraph, and a blank line becomes an empty paragraph
                    ' that yields an empty output line.
                    Dim lines As New List(Of String)

                    For Each paragraph In paragraphs
                        Dim words() As String = paragraph.Split(CChar(" "))
                        Dim currentLine As String = ""

                        ' Greedy wrap: a word is appended while the measured line stays within
                        ' 715, the same width the other branch uses. A word that is wider on its
                        ' own stays whole on its own line; if it is the first word of a paragraph,
                        ' the empty current line is added before it. Repeated spaces split into
                        ' empty words and so are kept as spaces.
                        For Each word In words
                            Dim testLine = If(currentLine = "", word, currentLine & " " & word)
                            Dim testSize = ev.Graphics.MeasureString(testLine, font)
                            If testSize.Width > width Then
                                lines.Add(currentLine)
                                currentLine = word
                            Else
                                currentLine = testLine
                            End If
                        Next
                        ' The unfinished line of each paragraph is added here, so every paragraph
                        ' yields at least one line.
                        lines.Add(currentLine)
                    Next

                    Dim y As Single = yPos
                    For Each line In lines
                        ' A line is drawn only if its bottom stays within height of the box top.
                        ' Example: with a line height of 16, increment is 13.12 and the box is 468
                        ' to 743, so a line starting at y is drawn while y is at most 727, which
                        ' allows 20 lines (y = 468 up to 717.28).
                        If y + lineHeight - yPos > height Then Exit For
                        ev.Graphics.DrawString(line, font, Brushes.Black, New PointF(35, y))
                        y += increment
                    Next
                Else
                    ' This branch handles a 9-pitch setting or a null or other value; the 715 by
                    ' 260 rectangle does the wrapping and clipping.
                    ev.Graphics.DrawString(CStr(ThisReader.Item("comments")), font, Brushes.Black,
                                           New RectangleF(35, yPos, 715, height))
                End If
            End If

            ' The qualifications text is clipped to a 38-high box, which ends at the divider at y
            ' 786.
            If IsDBNull(ThisReader.Item("qualifications")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("qualifications")), UseCNFont12, Brushes.Black,
                                       New RectangleF(28, 748, 715, 38))
            End If

            ' The two retention flags are tested separately, so both boxes or neither can be
            ' marked.
            If CBool(ThisReader.Item("retentionno")) Then
                ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 637, 797, New StringFormat)
            End If

            If CBool(ThisReader.Item("retentionyes")) Then
                ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 748, 797, New StringFormat)
            End If


            If IsDBNull(ThisReader.Item("promotionrecom")) = False Then
                ' A promotion value from 0 to 5 places one X per column of the band at y 827,
                ' using the same column layout drawn by the frame routine; any other value marks
                ' nothing.
                Select Case CInt(ThisReader.Item("promotionrecom"))
                    Case = 0
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 137, 827, New StringFormat)

                    Case = 1
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 207, 827, New StringFormat)

                    Case = 2
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 278, 827, New StringFormat)

                    Case = 3
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 349, 827, New StringFormat)

                    Case = 4
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 419, 827, New StringFormat)

                    Case = 5
                        ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 489, 827, New StringFormat)
                End Select
            End If

            ' A null summary column prints nothing.
            If Not IsDBNull(ThisReader.Item("summarysp")) Then ev.Graphics.DrawString(CStr(ThisReader.Item("summarysp")), UseCNFont12, Brushes.Black, 206, 864,
                                   New StringFormat)
            ' Each summary value goes into one column of the row from y 852 to 888, at x 206, 277,
            ' 348, 418 and 488, to the right of the crossed-out cell.
            If Not IsDBNull(ThisReader.Item("summaryprog")) Then ev.Graphics.DrawString(CStr(ThisReader.Item("summaryprog")), UseCNFont12, Brushes.Black, 277, 864,
                                   New StringFormat)
            If Not IsDBNull(ThisReader.Item("summaryprom")) Then ev.Graphics.DrawString(CStr(ThisReader.Item("summaryprom")), UseCNFont12, Brushes.Black, 348, 864,
                                   New StringFormat)
            If Not IsDBNull(ThisReader.Item("summarymp")) Then ev.Graphics.DrawString(CStr(ThisReader.Item("summarymp")), UseCNFont12, Brushes.Black, 418, 864,
                                   New StringFormat)
            If Not IsDBNull(ThisReader.Item("summaryep")) Then ev.Graphics.DrawString(CStr(ThisReader.Item("summaryep")), UseCNFont12, Brushes.Black, 488, 864,
                                   New StringFormat)

            ' The builder is given the reader while it is still open and positioned on this row,
            ' so the call has to stay before the Finally block closes the reader.
            rsAddress = BuildRSAddressToPrint(ThisReader, "Eval")

            ' The address text wraps and clips inside a 250 by 120 box that starts just right of
            ' the column divider at x 535.
            ev.Graphics.DrawString(rsAddress, UseCNFont9, Brushes.Black, New RectangleF(538, 834, 250, 120))

            ' The senior rater name goes in the band between y 888 and 954, left of the
            ' total-average cell.
            If IsDBNull(ThisReader.Item("seniorrater")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("seniorrater")), UseCNFont12, Brushes.Black, 28, 937,
                                       New StringFormat)
            End If

            ' CalcEvalFolderTraits runs before the folder trait text boxes are read. The combined
            ' average weights every trait equally: for a folder sum of 20 over 5 traits plus
            ' sumProf 14 over cntProf 4, the result is 34 / 9 = 3.78. VB's "/" returns a Double
            ' even for integer operands. When the folder count is 0, the page average is printed
            ' instead.
            CalcEvalFolderTraits()
            If CInt(NF_Main.tbFolderTraitCnt.Text) > 0 Then
                Dim totalAvg = (CInt(NF_Main.tbFolderTraitSum.Text) + sumProf) / (CInt(NF_Main.tbFolderTraitCnt.Text) +
                                                                                  cntProf)
                ev.Graphics.DrawString(totalAvg.ToString("f"), UseCNFont12, Brushes.Black, 570, 932, New StringFormat)
            Else
                ev.Graphics.DrawString(avg.ToString("f"), UseCNFont12, Brushes.Black, 570, 932, New StringFormat)
            End If


            ' As with retention, each statement flag is checked on its own.
            If CBool(ThisReader.Item("statementyes")) = True Then
                ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 176, 979, New StringFormat)
            End If
            If CBool(ThisReader.Item("statementno")) = True Then
                ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 387, 979, New StringFormat)
            End If

            ' The rsinfo text is clipped to a 356 by 32 box that runs from just right of the
            ' divider at x 425 to the border.
            If IsDBNull(ThisReader.Item("rsinfo")) = False Then
                ev.Graphics.DrawString(CStr(ThisReader.Item("rsinfo")), UseCNFont10, Brushes.Black,
                                       New RectangleF(427, 979, 356, 32))
            End If
        End If

        Finally
        ' This cleanup runs on success and on any exception. The reader is closed before its
        ' connection, and the Nothing check covers failures in Open or command setup that happen
        ' before ExecuteReader runs.
        If ThisReader IsNot Nothing Then ThisReader.Close()
        OleDbConnection.Close()
        OleDbConnection.Dispose()
        End Try

    End Sub

End Module
