' Prints the second page of a fitness report on a legal-size page. NF_FitRepPage2Frame draws the
' fixed grid, check boxes and statement boxes, and NF_FitRepPage2Data reads one Reports row,
' chosen by the id in NF_Main.tbRptId, and places its values inside that grid. Both take
' PrintPageEventArgs, so a print-page handler calls them with the same Graphics. Their hard-coded
' coordinates must stay in step: each "X" the data routine draws lands inside a box or cell that
' the frame routine draws. The data routine also averages the report's traits and combines them
' with folder totals that it reads back from NF_Main text boxes after it calls
' CalculationFunctions.CalcFitRepFolderTraits.
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Math

Partial Public Module PrintModule

#Region "PRIVATE STR VARS:Print Stuff"

#End Region

#Region "PRINT PREVEW SUPPORTING SUBROUTINES:PreviwFitRep Stuff"

    ''' <summary>
    ''' Draws only static lines and boxes, with no data. The outer border spans X 24–785 and Y
    ''' 31–1035, and every inner line ends on that border or on another inner line.
    ''' </summary>
    Public Sub NF_FitRepPage2Frame(sender As Object, ev As PrintPageEventArgs)
        'Printing of the FRAME (legal size(8.5" by 14"/612 dpi by 1008 dpi @600dpi))
        'Printing of the BORDER
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(24, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 1035), New Point(785, 1035)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 31), New Point(785, 31)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(785, 31), New Point(785, 1035)})

        'Printing of the SINGLE VERTICAL/HORIZONTAL LINES
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 63), New Point(785, 63)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 97), New Point(785, 97)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 266), New Point(785, 266)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 398), New Point(785, 398)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 448), New Point(785, 448)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 786), New Point(785, 786)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 817), New Point(535, 817)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 850), New Point(535, 850)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 886), New Point(785, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 945), New Point(395, 945)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(24, 968), New Point(785, 968)})

        ' These three dividers split the top band (Y 31–63) into four cells. The data routine
        ' writes name at X 29, rate at 407, desig at 498 and SSN at 637, each just right of a
        ' divider.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(402, 31), New Point(402, 63)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(493, 31), New Point(493, 63)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(633, 31), New Point(633, 63)})
        ' These columns cover the trait grid (Y 63–398). Each 20-wide box drawn below ends just
        ' left of a column. For example, the box at X 102 ends at 122, which is short of 125, and
        ' the box at 281 ends at 301, short of 304.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(125, 63), New Point(125, 398)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(304, 63), New Point(304, 398)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(354, 63), New Point(354, 398)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(544, 63), New Point(544, 398)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(594, 63), New Point(594, 398)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(633, 398), New Point(633, 448)})
        ' These dividers make the cells of the promotion row (Y 817–850) and the summary row (Y
        ' 850–886). The promotion "X" marks at X 137, 207, 278, 349, 419 and 489 each fall into
        ' one of these columns.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(112, 786), New Point(112, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(183, 786), New Point(183, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(253, 786), New Point(253, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(324, 786), New Point(324, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(395, 786), New Point(395, 968)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(465, 786), New Point(465, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(535, 786), New Point(535, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(198, 945), New Point(198, 968)})

        ' The two diagonals cross out the summary-row cell between X 112 and 183. No summary value
        ' is drawn there, because the first summary value starts at X 206.
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(112, 850), New Point(183, 886)})
        ev.Graphics.DrawLines(Pens.Black, New Point() {New Point(112, 886), New Point(183, 850)})

        ' There are six boxes for the lead row at Y 245, and the same six X positions repeat at Y
        ' 378 for the tac row. The data routine draws its "X" 2–3 pixels right of each box's left
        ' edge so that it sits inside.
        ev.Graphics.DrawRectangle(Pens.Black, 102, 245, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 245, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 245, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 521, 245, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 245, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 245, 20, 17)

        ev.Graphics.DrawRectangle(Pens.Black, 102, 378, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 281, 378, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 331, 378, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 521, 378, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 571, 378, 20, 17)
        ev.Graphics.DrawRectangle(Pens.Black, 762, 378, 20, 17)

        'Statement YES
        ev.Graphics.DrawRectangle(Pens.Black, 538, 912, 34, 15)
        'Statement NO
        ev.Graphics.DrawRectangle(Pens.Black, 748, 912, 34, 15)
    End Sub
    ''' <summary>
    ''' Does nothing when My.Settings.DBPath is empty. Otherwise it opens a connection, reads the
    ''' first row matching the report id and draws its fields. A non-numeric tbRptId throws from
    ''' inside the Try, so the Finally block still closes the connection before the exception leaves
    ''' this routine.
    ''' </summary>
    Public Sub NF_FitRepPage2Data(sender As Object, ev As PrintPageEventArgs)

        Dim GetDataSource As OleDbConnectionStringBuilder
        Dim cnSelect As OleDbConnection
        Dim cmSelect As OleDbCommand
        Dim drSelect As OleDbDataReader = Nothing

        Dim strAddress As String

        If Len(My.Settings.DBPath) > 0 Then
            'Prepare for DB access
            GetDataSource = AddDataSourceDBPath
            Call AddDBProvider(GetDataSource)
            'Open DB connection
            cnSelect = New OleDbConnection(GetDataSource.ConnectionString)
            Try
            cnSelect.Open()

            ' OleDb binds "?" placeholders by position, so the parameter name given below is not
            ' matched to the SQL. Only the order in which parameters are added counts.
            cmSelect = New OleDbCommand("Select * from Reports where ReportId = ? ", cnSelect)
            cmSelect.Parameters.Clear()
            cmSelect.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))
            drSelect = cmSelect.ExecuteReader

            ' When no row matches, nothing is drawn, and the page keeps only whatever the frame
            ' routine printed. Only the first matching row is read.
            If drSelect.HasRows Then

                drSelect.Read()
                If CBool(drSelect("isValidated")) = False Then

                End If

                'ValueType NAME
                If Not IsDBNull(drSelect("FullName")) Then ev.Graphics.DrawString(CStr(drSelect("FullName")), UseCNFont12, Brushes.Black, 29, 46, New StringFormat())
                'ValueType RATE
                If Not IsDBNull(drSelect("rate")) Then ev.Graphics.DrawString(CStr(drSelect("rate")), UseCNFont12, Brushes.Black, 407, 46, New StringFormat())
                'ValueType DESIG
                If Not IsDBNull(drSelect("desig")) Then ev.Graphics.DrawString(CStr(drSelect("Desig")), UseCNFont12, Brushes.Black, 498, 46, New StringFormat())
                'ValueType SOCSECNMB
                If Not IsDBNull(drSelect("SSN")) Then ev.Graphics.DrawString(FillSocSecNmb(drSelect("SSN"), 9, True), UseCNFont12, Brushes.Black, 637, 46, New StringFormat())

                'ValueType LEAD
                If Not IsDBNull(drSelect("lead")) Then
                    ' Lead values 0 through 5 pick one of the six boxes at Y 245. Any other value
                    ' draws no mark.
                    Select Case CInt(drSelect("lead"))
                        Case 0 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 245, New StringFormat())
                        Case 1 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 245, New StringFormat())
                        Case 2 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 245, New StringFormat())
                        Case 3 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 245, New StringFormat())
                        Case 4 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 245, New StringFormat())
                        Case 5 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 245, New StringFormat())
                    End Select
                End If

                'ValueType TAC
                If Not IsDBNull(drSelect("tac")) Then
                    ' Tac uses the same 0–5 mapping as lead, but on the box row at Y 378.
                    Select Case CInt(drSelect("tac"))
                        Case 0 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 105, 378, New StringFormat())
                        Case 1 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 283, 378, New StringFormat())
                        Case 2 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 333, 378, New StringFormat())
                        Case 3 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 523, 378, New StringFormat())
                        Case 4 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 574, 378, New StringFormat())
                        Case 5 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 765, 378, New StringFormat())
                    End Select
                End If

                'Calculate the individual's trait average for this fitrep
                Dim cnt As Integer = 0
                ' Only traits that are present and greater than zero count. For example, with prof
                ' 4, eo 3, mil 0, team 5, mis null, lead 2 and tac 4, cnt is 5 and sum is 18. A
                ' lead or tac of 0 still marks the first box but adds nothing to the average.
                Dim sum As Integer = 0

                If Not IsDBNull(drSelect("prof")) AndAlso CInt(drSelect("prof")) > 0 Then
                    cnt += 1 : sum += CInt(drSelect("prof"))
                End If
                If Not IsDBNull(drSelect("eo")) AndAlso CInt(drSelect("eo")) > 0 Then
                    cnt += 1 : sum += CInt(drSelect("eo"))
                End If
                If Not IsDBNull(drSelect("mil")) AndAlso CInt(drSelect("mil")) > 0 Then
                    cnt += 1 : sum += CInt(drSelect("mil"))
                End If
                If Not IsDBNull(drSelect("team")) AndAlso CInt(drSelect("team")) > 0 Then
                    cnt += 1 : sum += CInt(drSelect("team"))
                End If
                If Not IsDBNull(drSelect("mis")) AndAlso CInt(drSelect("mis")) > 0 Then
                    cnt += 1 : sum += CInt(drSelect("mis"))
                End If
                If Not IsDBNull(drSelect("lead")) AndAlso CInt(drSelect("lead")) > 0 Then
                    cnt += 1 : sum += CInt(drSelect("lead"))
                End If
                If Not IsDBNull(drSelect("tac")) AndAlso CInt(drSelect("tac")) > 0 Then
                    cnt += 1 : sum += CInt(drSelect("tac"))
                End If

                Dim individualAvg As Double = 0
                ' With no scored traits, the average stays 0 and prints as "0.00". This guard also
                ' prevents a division by zero.
                If cnt > 0 Then individualAvg = sum / cnt

                'ValueType INDIVIDUAL AVERAGE
                ev.Graphics.DrawString(individualAvg.ToString("f"), UseCNFont12, Brushes.Black, 143, 951, New StringFormat())
                'ValueType FOLDER AVERAGE
                Call CalculationFunctions.CalcFitRepFolderTraits()
                ' The folder totals come back through NF_Main text boxes and are read after
                ' CalcFitRepFolderTraits runs. When the folder count is positive, this report's
                ' sum and count are added to them. For example, a folder with sum 40 and count 12,
                ' plus 18 and 5, gives 58/17, which prints as 3.41. Otherwise the individual
                ' average is printed in the folder position.
                If CInt(NF_Main.tbFolderTraitCnt.Text) > 0 Then
                    Dim folderAvg As Double = (CInt(NF_Main.tbFolderTraitSum.Text) + sum) / (CInt(NF_Main.tbFolderTraitCnt.Text) + cnt)
                    ev.Graphics.DrawString(folderAvg.ToString("f"), UseCNFont12, Brushes.Black, 330, 951, New StringFormat())
                Else
                    ev.Graphics.DrawString(individualAvg.ToString("f"), UseCNFont12, Brushes.Black, 330, 951, New StringFormat())
                End If

                'ValueType RECOMMENDA, RECOMMENDB
                If Not IsDBNull(drSelect("recommenda")) Then ev.Graphics.DrawString(CStr(drSelect("recommenda")), UseCNFont10, Brushes.Black, New RectangleF(512, 405, 123, 50))
                If Not IsDBNull(drSelect("recommendb")) Then ev.Graphics.DrawString(CStr(drSelect("recommendb")), UseCNFont10, Brushes.Black, New RectangleF(644, 405, 123, 50))

                'ValueType COMMENTS
                If Not IsDBNull(drSelect("comments")) Then
                    ' Comments default to the 9-point font in a 260-high box. A commentspitch
                    ' value beginning with "12" switches to the 10-point font and a taller 295
                    ' box, so that larger text keeps a similar capacity.
                    Dim myfont As Font = UseCNFont9
                    Dim cmtsTop As Integer = 478
                    Dim cmtsHeight As Integer = 260

                    If Not IsDBNull(drSelect("commentspitch")) AndAlso CStr(drSelect("commentspitch")) IsNot Nothing AndAlso CStr(drSelect("commentspitch")).StartsWith("12") Then
                        myfont = UseCNFont10
                        cmtsHeight = 295
                    End If

                    ' cmtsTop and cmtsHeight are the rectangle's top (Y) and height.
                    ' Text wraps inside the 715-wide box starting at X 35, and whatever overflows
                    ' the height is not drawn.
                    ev.Graphics.DrawString(CStr(drSelect("comments")), myfont, Brushes.Black, New RectangleF(35, cmtsTop, 715, cmtsHeight))
                End If

                'promotionrecom
                If Not IsDBNull(drSelect("promotionrecom")) Then
                    ' Promotion recommendation values 0 through 5 place an "X" in one of six
                    ' columns of the row at Y 827. Any other value leaves the row blank.
                    Select Case CInt(drSelect("promotionrecom"))
                        Case 0 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 137, 827, New StringFormat())
                        Case 1 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 207, 827, New StringFormat())
                        Case 2 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 278, 827, New StringFormat())
                        Case 3 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 349, 827, New StringFormat())
                        Case 4 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 419, 827, New StringFormat())
                        Case 5 : ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 489, 827, New StringFormat())
                    End Select
                End If

                'ValueType summarysp
                If Not IsDBNull(drSelect("summarysp")) Then ev.Graphics.DrawString(CStr(drSelect("summarysp")), UseCNFont12, Brushes.Black, 206, 864, New StringFormat())
                'ValueType summaryprog
                If Not IsDBNull(drSelect("summaryprog")) Then ev.Graphics.DrawString(CStr(drSelect("summaryprog")), UseCNFont12, Brushes.Black, 277, 864, New StringFormat())
                'ValueType summaryprom
                If Not IsDBNull(drSelect("summaryprom")) Then ev.Graphics.DrawString(CStr(drSelect("summaryprom")), UseCNFont12, Brushes.Black, 348, 864, New StringFormat())
                'ValueType summarymp
                If Not IsDBNull(drSelect("summarymp")) Then ev.Graphics.DrawString(CStr(drSelect("summarymp")), UseCNFont12, Brushes.Black, 418, 864, New StringFormat())
                'ValueType summaryep
                If Not IsDBNull(drSelect("summaryep")) Then ev.Graphics.DrawString(CStr(drSelect("summaryep")), UseCNFont12, Brushes.Black, 488, 864, New StringFormat())

                ' ValueType RSHIPSTINFO
                strAddress = BuildRSAddressToPrint(drSelect, "FitRep")
                ' The RS address block wraps inside X 538–773 and Y 803–885, which is the area
                ' right of the X 535 divider where the frame draws no horizontal lines.
                ' BuildRSAddressToPrint receives the open reader positioned on the current row.
                ev.Graphics.DrawString(strAddress, UseCNFont9, Brushes.Black, New RectangleF(538, 803, 235, 82))

                'ValueType RSINFO
                If Not IsDBNull(drSelect("rsinfo")) Then ev.Graphics.DrawString(CStr(drSelect("rsinfo")), UseCNFont10, Brushes.Black, 28, 1016, New StringFormat())

                'statementyes
                If CBool(drSelect("statementyes")) Then ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 547, 911, New StringFormat())
                'statementno
                If CBool(drSelect("statementno")) Then ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 757, 911, New StringFormat())
            End If
            Finally
            ' drSelect starts as Nothing, so this check lets cleanup run even when Open or
            ' ExecuteReader throws. The reader is closed before the connection that it depends on.
            If drSelect IsNot Nothing Then
            drSelect.Close()
            drSelect.Dispose()
            End If
            'Close the DB Connection
            cnSelect.Close()
            cnSelect.Dispose()
            cnSelect = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the trimmed text before the first comma, or the whole trimmed value when there is no
    ''' comma, cut to 16 characters. Null or blank input gives "NoName". For example, "Doe, Jane"
    ''' gives "Doe". The part before the comma is not trimmed again, so "Doe , Jane" gives "Doe ".
    ''' </summary>
    Private Function FindLastName(strMbrName As Object) As String

        Dim strName As String

        If IsDBNull(strMbrName) OrElse Len(Trim(strMbrName)) = 0 Then
            strName = "NoName"
        Else
            ' InStr is 1-based, so 0 means there is no comma. A comma at position 4 keeps
            ' Left(..., 3).
            If InStr(Trim(strMbrName), ",") = 0 Then
                strName = Trim(strMbrName)
            Else
                strName = Left(Trim(strMbrName), InStr(Trim(strMbrName), ",") - 1)
            End If
        End If

        Return Left(strName, 16)

    End Function
    ''' <summary>
    ''' Null input gives a zero placeholder in the requested shape. Otherwise every dash is stripped
    ''' first, so input with or without dashes formats the same way. A strLength of 4 is checked
    ''' before dashes and wins over it, and any other strLength value has no effect. The data
    ''' routine calls this with 9 and True.
    ''' </summary>
    Public Function FillSocSecNmb(strSocNbr As Object, strLength As Integer, Optional dashes As Boolean = False) As String
        If IsDBNull(strSocNbr) Then
            If strLength = 4 Then
                Return "0000"
            ElseIf dashes Then
                Return "000-00-0000"
            Else
                Return "000000000"
            End If
        Else
            If InStr(strSocNbr, "-") > 0 Then
                strSocNbr = Replace(strSocNbr, "-", "")
            End If
            If strLength = 4 Then
                Return Right(strSocNbr, 4)
            ElseIf dashes Then
                ' The second Insert is applied to the already dashed string, so index 6 falls
                ' after three digits, a dash and two digits. For example, "123456789" becomes
                ' "123-456789" and then "123-45-6789". The input needs at least five characters,
                ' or the second Insert throws.
                Return CType(strSocNbr, String).Insert(3, "-").Insert(6, "-")
            Else
                ' The dash-stripped value is returned as it is, with no padding or length check.
                Return strSocNbr
            End If
        End If
    End Function

#End Region


End Module
