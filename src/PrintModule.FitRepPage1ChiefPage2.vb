' Draws two pages of an evaluation report for a PrintDocument. One handler fills in the values of
' a single report record at fixed page positions. The other draws the fixed labels and trait block
' text of a second page. Both handle PrintPageEventArgs: each opens an OleDb connection built
' through IdentifySettings, reads what it needs and draws through ev.Graphics. The first reads the
' Reports row whose ReportId is typed in NF_Main.tbRptId. The second fills the shared
' traitBlockArray from LoadTraitBlocks on its first call and reuses it afterwards.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.OleDb

Imports BELREBEX.LoadDropDownListsModule
Imports BELREBEX.MiscRoutinesModule
Imports BELREBEX.CommonDeclarationsModule
Imports BELREBEX.ToolTipsAndHelpModule
Imports BELREBEX.ProceduresModule
Imports BELREBEX.MultipurposeModule
Imports BELREBEX.SQLStatementModule

Partial Public Module PrintModule

	' Printer settings values that apply to all printouts

	Public Sub NF_FitRepPage1Data(ByVal sender As Object,
	ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

		' When no database path is set, the page-1 data handler returns before opening anything,
		' so the page comes out without any report values.
		If Len(My.Settings.DBPath) <= 0 Then
			Exit Sub
		End If

		Dim ConnBuilder As OleDbConnectionStringBuilder
		Dim Conn As OleDbConnection
		Dim Cmd As OleDbCommand = Nothing
		Dim DR As OleDbDataReader = Nothing

		' The connection string is built in two steps on one builder: first the data source from
		' the stored path, then the provider is added to that same builder.
		ConnBuilder = IdentifySettings.AddDataSourceDBPath
		IdentifySettings.AddDBProvider(ConnBuilder)
		Conn = New OleDbConnection(ConnBuilder.ConnectionString)
		' Everything from opening the connection onward sits inside Try. The Finally block then
		' releases the reader, command and connection even when opening, converting or reading
		' throws.
		Try
		Conn.Open()
		Cmd = New OleDbCommand("Select * from Reports where ReportId = ? ", Conn)

		Cmd.Parameters.Clear()
		' The report id comes from the main form's text box. CInt throws if that text is empty or
		' not a whole number, and the Finally block still closes the connection.
		Cmd.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))
		DR = Cmd.ExecuteReader

		' When no row matches, nothing is drawn. Only the first row is read, so if ReportId
		' matched several rows the others are ignored.
		If DR.HasRows = True Then
			DR.Read()
			If DR("isValidated") = False Then
			End If

			' Top of page
			If IsDBNull(DR("FullName")) = False Then _
			ev.Graphics.DrawString(DR("FullName"), UseCNFont12, System.Drawing.Brushes.Black, 29, 46, New StringFormat)

			If IsDBNull(DR("rate")) = False Then _
			ev.Graphics.DrawString(DR("rate"), UseCNFont12, System.Drawing.Brushes.Black, 407, 46, New StringFormat)

			If IsDBNull(DR("desig")) = False Then _
			ev.Graphics.DrawString(DR("Desig"), UseCNFont12, System.Drawing.Brushes.Black, 498, 46, New StringFormat)
			' The SSN goes through FillSocSecNmb with 9 and True before drawing, the same call
			' used later for the reporting senior's SSN.
			If IsDBNull(DR("SSN")) = False Then _
			ev.Graphics.DrawString(FillSocSecNmb(DR("SSN"), 9, True), UseCNFont12, System.Drawing.Brushes.Black, 637, 46, New StringFormat)


			' ******************  SECTION 1 ******************
			If DR("active") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 45, 76, New StringFormat)
			' Flag fields work like check boxes: each True flag draws an X at its own x position
			' on the row at y 76. False draws nothing, so several X marks appear when several
			' flags are set.
			If DR("tar") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 86, 76, New StringFormat)
			If DR("inactive") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 126, 76, New StringFormat)
			If DR("atadsw") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 166, 76, New StringFormat)

			If Not IsDBNull(DR("uic")) Then _
			ev.Graphics.DrawString(DR("UIC"), UseCNFont12, System.Drawing.Brushes.Black, 236, 78, New StringFormat)
			If Not IsDBNull(DR("shipstation")) Then _
			ev.Graphics.DrawString(DR("shipstation"), UseCNFont12, System.Drawing.Brushes.Black, 306, 78, New StringFormat)
			If Not IsDBNull(DR("promotionstatus")) Then _
			ev.Graphics.DrawString(DR("promotionstatus"), UseCNFont12, System.Drawing.Brushes.Black, 577, 78, New StringFormat)
			' Dates print as a two-digit year, an abbreviated month name and a two-digit day, and
			' UCase turns the month letters to capitals. The month name comes from the current
			' culture.
			If Not IsDBNull(DR("datereported")) Then _
			ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", DR("datereported"))), UseCNFont12, System.Drawing.Brushes.Black, 688, 78, New StringFormat)


			' ******************  SECTION 2 ******************
			If DR("periodic") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 105, 109, New StringFormat)
			' These flags form a second row at y 109 and are drawn the same way as section 1.
			If DR("detind") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 216, 109, New StringFormat)
			If DR("frocking") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 346, 109, New StringFormat)
			If DR("special") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 456, 109, New StringFormat)

			If Not IsDBNull(DR("fromdate")) Then _
			ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", DR("fromdate"))), UseCNFont12, System.Drawing.Brushes.Black, 548, 112, New StringFormat)
			If Not IsDBNull(DR("todate")) Then _
			ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", DR("todate"))), UseCNFont12, System.Drawing.Brushes.Black, 684, 112, New StringFormat)

			' Another row of independent flags, at y 143, each marked only when its field is True.
			If DR("nob") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 105, 143, New StringFormat)
			If DR("regular") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 216, 143, New StringFormat)
			If DR("concurrent") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 346, 143, New StringFormat)
			If DR("opscdr") = True Then ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 456, 143, New StringFormat)
			If Not IsDBNull(DR("physicalreadiness")) Then _
			ev.Graphics.DrawString(DR("physicalreadiness"), UseCNFont12, System.Drawing.Brushes.Black, 498, 146, New StringFormat)
			If Not IsDBNull(DR("billetsubcat")) Then _
			ev.Graphics.DrawString(DR("billetsubcat"), UseCNFont12, System.Drawing.Brushes.Black, 637, 146, New StringFormat)

			' All six reporting senior values share y 179. Each one is skipped when null, which
			' leaves its spot blank rather than shifting the others.
			If Not IsDBNull(DR("reportingsenior")) Then _
			ev.Graphics.DrawString(DR("reportingsenior"), UseCNFont12, System.Drawing.Brushes.Black, 29, 179, New StringFormat)
			If Not IsDBNull(DR("rsgrade")) Then _
			ev.Graphics.DrawString(DR("rsgrade"), UseCNFont12, System.Drawing.Brushes.Black, 236, 179, New StringFormat)
			If Not IsDBNull(DR("rsdesig")) Then _
			ev.Graphics.DrawString(DR("rsdesig"), UseCNFont12, System.Drawing.Brushes.Black, 306, 179, New StringFormat)
			If Not IsDBNull(DR("rstitle")) Then _
			ev.Graphics.DrawString(DR("rstitle"), UseCNFont12, System.Drawing.Brushes.Black, 377, 179, New StringFormat)
			If Not IsDBNull(DR("rsuic")) Then _
			ev.Graphics.DrawString(DR("rsuic"), UseCNFont12, System.Drawing.Brushes.Black, 561, 179, New StringFormat)
			If Not IsDBNull(DR("rsssn")) Then _
			ev.Graphics.DrawString(FillSocSecNmb(DR("rsSSN"), 9, True), UseCNFont12, System.Drawing.Brushes.Black, 637, 179, New StringFormat)

			' Drawing into a RectangleF wraps the text inside a box 755 wide and 44 high that
			' starts at (29, 214), in the smaller font. The point overloads used elsewhere would
			' instead run one line off to the right.
			If Not IsDBNull(DR("achievements")) Then _
			ev.Graphics.DrawString(DR("achievements"), UseCNFont9d65, System.Drawing.Brushes.Black, New RectangleF(29, 214, 755, 44))

			If Not IsDBNull(DR("primaryduty")) Then _
			ev.Graphics.DrawString(DR("primaryduty"), UseCNFont12, System.Drawing.Brushes.Black, 35, 279, New StringFormat)
			' Duties wrap in a box starting at y 285, while the primary duty is drawn at (35, 279)
			' level with the first line of that box. The 21 leading spaces push the first line of
			' duties to the right so it does not print over the primary duty text.
			If Not IsDBNull(DR("duties")) Then _
			ev.Graphics.DrawString(Space(21) & DR("duties"), UseCNFont9d65, System.Drawing.Brushes.Black, New RectangleF(29, 285, 755, 65))

			' The counseling date is drawn as the value's default text, not in the yyMMMdd form
			' used for the other dates, and in the size 10 font.
			If Not IsDBNull(DR("datecounseled")) Then _
			ev.Graphics.DrawString(DR("datecounseled"), UseCNFont10, System.Drawing.Brushes.Black, 276, 363, New StringFormat)
			If Not IsDBNull(DR("counseler")) Then _
			ev.Graphics.DrawString(DR("counseler"), UseCNFont10, System.Drawing.Brushes.Black, 384, 363, New StringFormat)

			' Trait grades: each stored value from 0 to 5 picks one of six x positions on that
			' trait's row. Any other value, or null, draws no mark. For example, prof = 3 puts the
			' X at (523, 546).
			If Not IsDBNull(DR("prof")) Then
				Select Case CInt(DR("prof"))
					Case 0
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 105, 546, New StringFormat)
					Case 1
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 283, 546, New StringFormat)
					Case 2
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 333, 546, New StringFormat)
					Case 3
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 523, 546, New StringFormat)
					Case 4
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 574, 546, New StringFormat)
					Case 5
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 765, 546, New StringFormat)
				End Select
			End If
			' This trait uses the same six x positions as prof, on the row at y 662, so eo = 5
			' marks (765, 662).
			If Not IsDBNull(DR("eo")) Then
				Select Case CInt(DR("eo"))
					Case 0
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 105, 662, New StringFormat)
					Case 1
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 283, 662, New StringFormat)
					Case 2
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 333, 662, New StringFormat)
					Case 3
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 523, 662, New StringFormat)
					Case 4
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 574, 662, New StringFormat)
					Case 5
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 765, 662, New StringFormat)
				End Select
			End If
			' Same mapping, on the row at y 780; for example, mil = 0 marks (105, 780).
			If Not IsDBNull(DR("mil")) Then
				Select Case CInt(DR("mil"))
					Case 0
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 105, 780, New StringFormat)
					Case 1
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 283, 780, New StringFormat)
					Case 2
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 333, 780, New StringFormat)
					Case 3
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 523, 780, New StringFormat)
					Case 4
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 574, 780, New StringFormat)
					Case 5
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 765, 780, New StringFormat)
				End Select
			End If
			' Same mapping, on the row at y 897; for example, team = 2 marks (333, 897).
			If Not IsDBNull(DR("team")) Then
				Select Case CInt(DR("team"))
					Case 0
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 105, 897, New StringFormat)
					Case 1
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 283, 897, New StringFormat)
					Case 2
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 333, 897, New StringFormat)
					Case 3
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 523, 897, New StringFormat)
					Case 4
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 574, 897, New StringFormat)
					Case 5
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 765, 897, New StringFormat)
				End Select
			End If
			' This is the last trait row, at y 1013, and the lowest mark drawn on this page.
			If Not IsDBNull(DR("mis")) Then
				Select Case CInt(DR("mis"))
					Case 0
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 105, 1013, New StringFormat)
					Case 1
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 283, 1013, New StringFormat)
					Case 2
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 333, 1013, New StringFormat)
					Case 3
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 523, 1013, New StringFormat)
					Case 4
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 574, 1013, New StringFormat)
					Case 5
						ev.Graphics.DrawString("X", UseCNFont12, System.Drawing.Brushes.Black, 765, 1013, New StringFormat)
				End Select
			End If
		End If

		Finally
		' The reader is closed before the connection it uses. Each object is checked for Nothing
		' because an exception thrown before the command was created, or before ExecuteReader ran,
		' leaves it unset.
		If DR IsNot Nothing Then DR.Close()
		If Cmd IsNot Nothing Then Cmd.Dispose()
		Conn.Close()
		Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' The second-page handler draws the fixed wording of the continuation page plus the text of
	''' three trait blocks; it draws no values from a report record.
	''' </summary>
	Public Sub NF_ChiefPage2Text(ByVal sender As Object,
	   ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

		Dim ConnBuilder As OleDbConnectionStringBuilder
		Dim Conn As OleDbConnection

		' This page reads from a different data source than page 1, built with
		' AddDataSourceDBPathDte and then given the provider in the same way.
		ConnBuilder = IdentifySettings.AddDataSourceDBPathDte
		IdentifySettings.AddDBProvider(ConnBuilder)
		Conn = New OleDbConnection(ConnBuilder.ConnectionString)
		Conn.Open()

		' traitBlockArray is filled only while it is empty, so the Chief blocks loaded on the
		' first call are reused by later pages and calls. The connection is still opened on every
		' call, even when nothing is loaded.
		If traitBlockArray.Count = 0 Then
			For Each oneBlock As TraitBlockClass In LoadTraitBlocks("Chief", Conn)
				traitBlockArray.Add(oneBlock)
			Next
		End If

		' The connection is only needed to load the blocks, so it is closed before any drawing
		' starts.
		Conn.Close()
		Conn.Dispose()


		' Header
		ev.Graphics.DrawString("EVALUATION & COUNSELING RECORD (E7-E9) (cont 'd)", UseTNRFont12, System.Drawing.Brushes.Black, 26, 9, New StringFormat)

		' Print Heading
		ev.Graphics.DrawString("1. Name (Last, First MI Suffix)", UseTNRFont8, System.Drawing.Brushes.Black, 26, 36, New StringFormat)
		ev.Graphics.DrawString("2. Rating", UseTNRFont8, System.Drawing.Brushes.Black, 404, 36, New StringFormat)
		ev.Graphics.DrawString("3. Desig", UseTNRFont8, System.Drawing.Brushes.Black, 495, 36, New StringFormat)
		ev.Graphics.DrawString("4. SSN", UseTNRFont8, System.Drawing.Brushes.Black, 635, 36, New StringFormat)

		' Print Heading
		ev.Graphics.DrawString("PERFORMANCE TRAITS", UseTNRFont7d5, System.Drawing.Brushes.Black, 41, 75, New StringFormat)
		ev.Graphics.DrawString("PERFORMANCE GRADE", UseTNRFont7d5, System.Drawing.Brushes.Black, 183, 75, New StringFormat)
		ev.Graphics.DrawString("PERFORMANCE COMMENTS", UseTNRFont7d5, System.Drawing.Brushes.Black, 475, 75, New StringFormat)

		' The section names use VerticalDirection as the format instead of a new StringFormat, and
		' sit at x 30 beside the trait boxes.
		ev.Graphics.DrawString("CHARACTER", UseTNRFont8, System.Drawing.Brushes.Black, 30, 107, VerticalDirection)
		ev.Graphics.DrawString("CULTURE", UseTNRFont8, System.Drawing.Brushes.Black, 30, 351, VerticalDirection)

		' This array holds the top y of each trait box, indexed by block position. The loop below
		' reads entries 4 to 6, which gives tops of 97, 251 and 405.
		Dim boxTopArray() As Integer = {0, 0, 0, 0, 97, 251, 405, 559}

		' Each block's number, title and description are drawn 6, 19 and 45 below its box top; for
		' block 4 that means y 103, 116 and 142. traitBlockArray needs at least seven entries,
		' because reading index 6 past its end throws.
		For iii As Integer = 4 To 6
			ev.Graphics.DrawString(traitBlockArray(iii).BlockNum, UseTNRFont8, System.Drawing.Brushes.Black, 51, boxTopArray(iii) + 6, New StringFormat)
			ev.Graphics.DrawString(traitBlockArray(iii).BlockTitle, UseTNRFont8, System.Drawing.Brushes.Black, 51, boxTopArray(iii) + 19, New StringFormat)
			ev.Graphics.DrawString(traitBlockArray(iii).BlockDn, UseTNRFont6, System.Drawing.Brushes.Black, 51, boxTopArray(iii) + 45, New StringFormat)
		Next

		' **************** MORE COMMENTS ***************
		ev.Graphics.DrawString("40. REPORTING SENIOR COMMENTS ON PERFORMANCE. ", UseTNRFont7, System.Drawing.Brushes.Black, 26, 574, New StringFormat)
		' The & joins the note into one string, drawn at (308, 574) beside the heading for block
		' 40.
		ev.Graphics.DrawString("* All 1.0 marks and 2.0 marks in Block 33-39 must be specifically " &
						"substantiated in comments. Comments must be verifiable.", UseTNRFont6d5, System.Drawing.Brushes.Black, 308, 574, New StringFormat)

		' **************** PROMOTION RECOMMENDATION ***************
		ev.Graphics.DrawString("PROMOTION RECOMMENDATION", UseTNRFont8, System.Drawing.Brushes.Black, 45, 725, New StringFormat)
		ev.Graphics.DrawString("AVERAGES", UseTNRFont8, System.Drawing.Brushes.Black, 380, 725, New StringFormat)
		ev.Graphics.DrawString("CAREER MILESTONE RECOMMENDATIONS", UseTNRFont8, System.Drawing.Brushes.Black, 545, 725, New StringFormat)

		ev.Graphics.DrawString("41. Individual", UseTNRFont7, System.Drawing.Brushes.Black, 26, 747, New StringFormat)
		ev.Graphics.DrawString("42. Summary Ranking", UseTNRFont7, System.Drawing.Brushes.Black, 26, 772, New StringFormat)
		ev.Graphics.DrawString("of", UseTNRFont7, System.Drawing.Brushes.Black, 177, 772, New StringFormat)
		ev.Graphics.DrawString("43. Member Trait", UseTNRFont7, System.Drawing.Brushes.Black, 279, 747, New StringFormat)
		ev.Graphics.DrawString("44. RSCA", UseTNRFont7, System.Drawing.Brushes.Black, 406, 747, New StringFormat)
		ev.Graphics.DrawString("45. Group Summary", UseTNRFont7, System.Drawing.Brushes.Black, 406, 772, New StringFormat)
		' vbCrLf splits the label onto two lines, with the second line under the first at the same
		' x.
		ev.Graphics.DrawString("46. First " & vbCrLf & "Recommendation", UseTNRFont6d5, System.Drawing.Brushes.Black, 533, 748, New StringFormat)
		ev.Graphics.DrawString("47. Second" & vbCrLf & "Recommendation", UseTNRFont6d5, System.Drawing.Brushes.Black, 533, 773, New StringFormat)

		ev.Graphics.DrawString("48. Summary Group Breakdown", UseTNRFont7, System.Drawing.Brushes.Black, 26, 817, New StringFormat)
		ev.Graphics.DrawString("Significant Problems", UseTNRFont7, System.Drawing.Brushes.Black, 153, 800, New StringFormat)
		ev.Graphics.DrawString("Progressing", UseTNRFont6d5, System.Drawing.Brushes.Black, 248, 800, New StringFormat)
		ev.Graphics.DrawString("Promotable", UseTNRFont6d5, System.Drawing.Brushes.Black, 318, 800, New StringFormat)
		ev.Graphics.DrawString("Must Promote", UseTNRFont6d5, System.Drawing.Brushes.Black, 388, 800, New StringFormat)
		ev.Graphics.DrawString("Early Promote", UseTNRFont6d5, System.Drawing.Brushes.Black, 458, 800, New StringFormat)

		' Chr(34) adds double quotes around the statement text, and vbCrLf breaks it into three
		' lines starting at y 843.
		ev.Graphics.DrawString("49. Signature of individual evaluated. " & Chr(34) & "I have seen " & vbCrLf &
					  "this report, been apprised of my performance, and " & vbCrLf &
					  "understand my right to submit a statement." & Chr(34), UseTNRFont7, System.Drawing.Brushes.Black, 26, 843, New StringFormat)
		ev.Graphics.DrawString("I intend to " & vbCrLf & "submit a " & vbCrLf & "statement.", UseTNRFont7, System.Drawing.Brushes.Black, 260, 843, New StringFormat)
		ev.Graphics.DrawString("I do not intend " & vbCrLf & "to submit a " & vbCrLf & "statement.", UseTNRFont7, System.Drawing.Brushes.Black, 370, 843, New StringFormat)
		ev.Graphics.DrawString("Date:", UseTNRFont7, System.Drawing.Brushes.Black, 675, 874, New StringFormat)

		ev.Graphics.DrawString("50. Signature of Reporting Senior", UseTNRFont7, System.Drawing.Brushes.Black, 26, 888, New StringFormat)
		ev.Graphics.DrawString("Date:", UseTNRFont7, System.Drawing.Brushes.Black, 360, 930, New StringFormat)
		ev.Graphics.DrawString("51. Reporting Senior Address", UseTNRFont7, System.Drawing.Brushes.Black, 501, 888, New StringFormat)
		ev.Graphics.DrawString("52. Typed name, grade, command, UIC, and signature of Regular Reporting Senior on Concurrent Report", UseTNRFont7, System.Drawing.Brushes.Black, 26, 948, New StringFormat)
		' The Phone and DSN labels use UseCNFont10, the font page 1 uses for its counseling
		' fields, rather than the UseTNRFont fonts of the other labels.
		ev.Graphics.DrawString("Phone:", UseCNFont10, System.Drawing.Brushes.Black, 501, 975, New StringFormat)
		ev.Graphics.DrawString("DSN:", UseCNFont10, System.Drawing.Brushes.Black, 501, 995, New StringFormat)
		ev.Graphics.DrawString("Signature", UseTNRFont7, System.Drawing.Brushes.Black, 26, 1016, New StringFormat)
		ev.Graphics.DrawString("Date:", UseTNRFont7, System.Drawing.Brushes.Black, 360, 1016, New StringFormat)

		' The form footer sits at y 1040 in UseTNRFont8fB and is the lowest text on this page.
		ev.Graphics.DrawString("NAVPERS 1616/27 (REV 05-2025)", UseTNRFont8fB, System.Drawing.Brushes.Black, 27, 1040, New StringFormat)
		ev.Graphics.DrawString("CUI When Filled In - Previous Editions are Obsolete", UseTNRFont8fB, System.Drawing.Brushes.Black, 339, 1040, New StringFormat)

	End Sub

End Module
