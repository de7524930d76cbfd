' Validates one report record from the Reports table, block by block, and writes every failure
' into the problems text box on the NF_Validate form. NF_ValidateReport opens the database and
' reads the row for the given id. It writes a header, then calls each ReportCheck method in block
' order, passing single field values or the whole reader. A check that fails calls LogMsg, which
' appends a line and sets the shared tbErrors flag to "Yes". At the end that flag decides what is
' passed to ReportIsValidated, so it must read "No" before a run starts.
Imports System.Data.OleDb
Imports System.Text
Imports BELREBEX.IdentifySettings
Imports BELREBEX.PrintModule
Imports BELREBEX.ProceduresModule

Partial Module ValidationModule

	''' <summary>
	''' Setting SelectionStart to the text length and then assigning SelectedText appends at the end
	''' instead of replacing the text. In "Report" mode the line carries only block, status and
	''' message; otherwise a blank name becomes "No Name Identified" and a blank SSN is left out.
	''' Every call marks the run as failed, whatever status string it is given.
	''' </summary>
	Public Sub LogMsg(block As String, theStatus As String, socSecNum As Object, mbrName As Object, msg As String)
		NF_Validate.tbProblems.SelectionStart = Len(NF_Validate.tbProblems.Text)
		NF_Validate.tbProblems.ForeColor = Color.Black
		If NF_Validate.tbValidType.Text = "Report" Then
			NF_Validate.tbProblems.SelectedText = vbCrLf & "Block " & block & ":" & " " & theStatus & " - " & msg
		Else
			NF_Validate.tbProblems.SelectedText = vbCrLf & "Block " & block & ":" & If(IsDBNull(mbrName) OrElse Len(Trim(mbrName)) = 0, "No Name Identified", " " & mbrName) & If(IsDBNull(socSecNum) OrElse Len(Trim(socSecNum)) = 0, "", " (" & FillSocSecNmb(socSecNum, 9, True) & ")") & " " & theStatus & " - " & msg
		End If
		NF_Validate.tbErrors.Text = "Yes"
	End Sub

	''' <summary>
	''' Appends a line without touching tbErrors, so headers and progress lines never count as
	''' errors.
	''' </summary>
	Public Sub LogLine(text As String)
		NF_Validate.tbProblems.SelectionStart = Len(NF_Validate.tbProblems.Text)
		NF_Validate.tbProblems.ForeColor = Color.Black
		NF_Validate.tbProblems.SelectedText = vbCrLf & text
	End Sub

	Public Sub NF_ValidateReport(rptId As String, rptType As String)
		' With no database path configured the sub returns without logging anything.
		If Len(My.Settings.DBPath) <= 0 Then
			Return
		End If

		Dim objBuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath
		AddDBProvider(objBuilder)
		Dim connectionString As String
		connectionString = objBuilder.ConnectionString

		'create the OleDbConnection object
		Dim dbConnection As New OleDbConnection(connectionString)
		' The outer Finally closes and disposes the connection even if opening it, the query or
		' any check throws.
		Try

		'open the database connection
		dbConnection.Open()

		'create the OleDbCommand object
		Dim sqlCmd As New OleDbCommand("Select * from Reports where reportid = ? ", dbConnection)
		sqlCmd.Parameters.Clear()
		' OleDb binds "?" parameters by position, so the name given here plays no part. CInt
		' throws on a non-numeric id before any reader exists, and only the outer Finally then
		' runs.
		sqlCmd.Parameters.AddWithValue("reportid", CInt(Trim(rptId)))

		'create the output reader and then read it
		Dim mbrReader As OleDbDataReader
		mbrReader = sqlCmd.ExecuteReader
		' The inner Finally closes the reader before the connection is closed.
		Try
		' When no row matches, nothing is logged and ReportIsValidated is not called.
		If mbrReader.HasRows Then
			mbrReader.Read()
			Dim socSecNum As String = FillSocSecNmb(mbrReader("ssn"), 9, True)
			Dim mbrName As String
			' Chief reports build the name from separate fields; other types use FullName, with
			' DBNull becoming "".
			If rptType = "Chief" Then
				mbrName = CombineNameFields(mbrReader("FirstName"), mbrReader("MI"), mbrReader("LastName"), mbrReader("Suffix"))
			Else
				mbrName = If(IsDBNull(mbrReader("FullName")), "", mbrReader("FullName"))
			End If

			Call LogLine("Folder - " & NF_Main.tbFolderFullPath.Text)
			Call LogLine("Report - " & If(IsDBNull(mbrReader("Rate")) OrElse Len(Trim(mbrReader("Rate"))) = 0, "", mbrReader("Rate")) & " " & mbrName & " (" & socSecNum & ")")

			Call LogLine("Starting Validation")
			Call LogLine("-------------------")

			Call LogLine("Check field values")
			'blocks 2 & 3
			Call ReportCheckRate(rptType, mbrReader("Rate"))
			Call ReportCheckDesig(rptType, mbrReader("Desig"))
			'block 4
			Call ReportCheckSocSecNum(mbrReader("ssn"))
			'block 5
			Call ReportCheckDutyStatus(CBool(mbrReader("Active")), CBool(mbrReader("Inactive")), CBool(mbrReader("TAR")), CBool(mbrReader("ATADSW")))
			'block 6
			Call ReportCheckUic(mbrReader("UIC"))
			'block 7
			Call ReportCheckShipStation(mbrReader("ShipStation"))
			'block 8
			Call ReportCheckPromotionStatus(mbrReader("PromotionStatus"))
			'block 9
			Call ReportCheckDateReported(mbrReader("DateReported"))
			'block 10
			Call ReportCheckOccasionForReport(CBool(mbrReader("Periodic")), CBool(mbrReader("DetInd")), CBool(mbrReader("Frocking")), CBool(mbrReader("Special")))
			'blocks 14 & 15
			Call ReportCheckToFromDate(mbrReader)
			'block 17
			Call ReportCheckTypeOfReport(CBool(mbrReader("Regular")), CBool(mbrReader("Concurrent")), CBool(mbrReader("OpsCdr")), rptType)
			'block 20
			If rptType = "Chief" Then
				' Chief reports check a date and a second readiness field as a pair; other types
				' check a single field.
				Call ReportCheckPhysicalReadinessDT(mbrReader("PhysicalReadinessDT"), mbrReader("PhysicalReadiness2"))
			Else
				Call ReportCheckPhysicalReadiness(mbrReader("PhysicalReadiness"))
			End If
			'block 21
			Call ReportCheckBilletSubcat(rptType, CBool(mbrReader("NOB")), mbrReader("BilletSubcat"))
			'block 22
			Call ReportCheckRSName(rptType, mbrReader)
			'block 23
			Call ReportCheckRSGrade("Report", mbrReader)
			'block 24
			Call ReportCheckRSTitle(mbrReader("RSTitle"))
			'block 25
			Call ReportCheckRSUic(mbrReader("RSUIC"))
			'block 26
			Call ReportCheckRSSsn(mbrReader("RSSSN"))
			'block 28
			Call ReportCheckAchievements(mbrReader("Achievements"))
			'block 29
			Call ReportCheckPrimaryDuty(mbrReader("PrimaryDuty"), mbrReader("Duties"))
			'block 33 Date Counseled A & B
			Call ReportCheckDateCounseled(mbrReader)
			'block 34 Counseler's Name A & B
			Call ReportCheckCounseler(rptType, mbrReader)
			'block 36
			Call ReportCheckTraits(rptType, mbrReader)
			'block 37
			Call ReportCheckCareerRecommend(mbrReader("NOB"), mbrReader("RecommendA"), mbrReader("RecommendB"), rptType)
			'block 38
			If rptType = "Eval" Then
				' The rater check runs only for Eval reports.
				Call ReportCheckRater(mbrReader("Rater"), mbrReader("SeniorRater"))
			End If
			'block 39
			Call ReportCheckComments(rptType, mbrReader)
			'block 40
			Call ReportCheckPromotionRecom(rptType, mbrReader)
			'block 42
			Call ReportCheckSummary(rptType, mbrReader)
			'block 43
			If Trim(rptType) = "Eval" Then
				Call ReportCheckRetention(CBool(mbrReader("NOB")), CBool(mbrReader("RetentionYes")), CBool(mbrReader("RetentionNo")))
			End If
			'blocks 44-53
			Call ReportCheckRSAddress(rptType, mbrReader)
			Call ReportCheckRrsInfo(rptType, mbrReader)

			' tbErrors now holds the combined result of every LogMsg call made by the checks
			' above.
			If NF_Validate.tbErrors.Text = "No" Then
				Call LogLine("No errors found")
				Call ReportIsValidated(True, mbrReader)
			Else
				' Resetting the flag keeps the precondition for the next validation, since only
				' LogMsg ever sets it.
				NF_Validate.tbErrors.Text = "No"
				Call ReportIsValidated(False, mbrReader)
			End If
			Call LogLine("--------------------------")
			Call LogLine("Finished Validation")
		End If
		Finally
			mbrReader.Close()
		End Try

		'close the database connection
		Finally
			dbConnection.Close()
			dbConnection.Dispose()
		End Try
	End Sub

	''' <summary>
	''' A blank rate fails as not marked. Otherwise every character must be an uppercase letter or a
	''' digit from 1 to 5. For "et7" the message lists 'e', 't', '7'. Only a rate with no illegal
	''' characters goes to RateToPayGrade, and a blank lookup result means the rate is unknown. A
	''' known rate must then fit the report type; an unrecognised rptType skips that class check.
	''' </summary>
	Public Sub ReportCheckRate(rptType As String, Optional rate As Object = Nothing)
		If IsDBNull(rate) OrElse Len(Trim(rate)) = 0 Then
			Call LogMsg("2", "Failed", "", "", "Not marked")
		Else
			Dim tempSb As New StringBuilder("")
			Dim rateLookup As String
			Dim i As Integer

			For i = 1 To Len(rate)
				If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ12345", Mid(rate, i, 1)) = 0 Then
					If tempSb.Length > 0 Then tempSb.Append(", ")
					tempSb.Append("'" & Mid(rate, i, 1) & "'")
				End If
			Next
			If tempSb.Length > 0 Then
				Call LogMsg("2", "Failed", "", "", "Contains illegal characters: " & tempSb.ToString)
			Else
				rateLookup = RateToPayGrade(rate)
				If Len(Trim(rateLookup)) = 0 Then
					Call LogMsg("2", "Failed", "", "", "Grade/Rate is not valid")
				ElseIf rptType = "Chief" AndAlso Not IsChief(rate) Then
					Call LogMsg("2", "Failed", "", "", "Grade/Rate is not valid for the Report")
				ElseIf rptType = "Eval" AndAlso Not IsEnlisted(rate) Then
					Call LogMsg("2", "Failed", "", "", "Grade/Rate is not valid for the Report")
				ElseIf rptType = "FitRep" AndAlso Not IsOfficer(rate) Then
					Call LogMsg("2", "Failed", "", "", "Grade/Rate is not valid for the Report")
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' A blank designator is an error only for FitRep. For Eval and Chief, illegal characters are
	''' logged but checking goes on, so one bad value can yield several messages. FitRep designators
	''' may contain only digits.
	''' </summary>
	Public Sub ReportCheckDesig(rptType As String, Optional desig As Object = Nothing)
		Dim tempSb As New StringBuilder("")
		Dim i As Integer
		Dim firstDesig As String
		Dim secondDesig As String
		Dim warfareDevs As String
		Dim thePos As Integer
		Dim slashPos As Integer
		Dim desigLen As Integer
		Dim theMessage As String

		If IsDBNull(desig) OrElse Not Len(Trim(desig)) > 0 Then
			If rptType = "FitRep" Then Call LogMsg("3", "Failed", "", "", "Not marked")
		Else
			warfareDevs = desig
			Select Case rptType
				Case "Eval", "Chief" 'letters and warfare devs
					'check for illegal characters before validating
					desigLen = Len(warfareDevs)
					For i = 1 To desigLen
						If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ/", Mid(warfareDevs, i, 1)) = 0 Then
							If tempSb.Length > 0 Then tempSb.Append(", ")
							tempSb.Append("'" & Mid(warfareDevs, i, 1) & "'")
						End If
					Next
					If tempSb.Length > 0 Then
						Call LogMsg("3", "Failed", "", "", "Contains illegal characters: " & tempSb.ToString)
					End If

					' The value is split at the first slash and each side is checked. "SW/AW"
					' checks "SW" and "AW". For "SW/AW/IW" the second part is "AW/IW": it is
					' logged as more than two designators and is also passed whole, slash
					' included, to Validate_WarfareDevices.
					slashPos = InStr(warfareDevs, "/")
					If slashPos > 0 Then
						firstDesig = Mid(warfareDevs, 1, InStr(warfareDevs, "/") - 1)
						If Not Validate_WarfareDevices(firstDesig) Then
							Call LogMsg("3", "Failed", "", "", "First desig is invalid (" & warfareDevs & ")")
						End If
						secondDesig = Mid(warfareDevs, InStr(warfareDevs, "/") + 1)
						thePos = InStr(secondDesig, "/")
						If thePos > 0 Then
							Call LogMsg("3", "Failed", "", "", "Only allowed to list 2 Desigs")
						End If
						If Not Validate_WarfareDevices(secondDesig) Then
							Call LogMsg("3", "Failed", "", "", "Second Desig is invalid (" & warfareDevs & ")")
						End If
					ElseIf Not Validate_WarfareDevices(warfareDevs) Then
						Call LogMsg("3", "Failed", "", "", "First Desig is invalid (" & warfareDevs & ")")
					End If
				Case "FitRep"
					If IsDBNull(desig) OrElse Len(Trim(desig)) = 0 Then
						If rptType = "FitRep" Then Call LogMsg("3", "Failed", "", "", "Not marked")
					Else
						desigLen = Len(warfareDevs)
						For i = 1 To desigLen
							If InStr("0123456789", Mid(warfareDevs, i, 1)) = 0 Then
								If tempSb.Length > 0 Then tempSb.Append(", ")
								tempSb.Append("'" & Mid(warfareDevs, i, 1) & "'")
							End If
						Next
						If tempSb.Length > 0 Then
							Call LogMsg("3", "Failed", "", "", "Contains illegal characters: " & tempSb.ToString)
						End If
					End If
				' Reached for any rptType other than the three names, but only when a designator
				' is present.
				Case Else
					theMessage = "Cannot determine Officer, Chief or Enlisted"
					Call LogMsg("3", "Failed", "", "", theMessage)
			End Select
		End If
	End Sub

	Public Sub ReportCheckSocSecNum(Optional inputSocSecNum = Nothing)
		' Only an all-zero nine-character result counts as not marked; the format of other values
		' is not checked here.
		Dim socSecNum As String = FillSocSecNmb(inputSocSecNum, 9, False)
		If socSecNum = "000000000" Then
			Call LogMsg("4", "Failed", "", "", "Not marked")
		End If
	End Sub

	''' <summary>
	''' Fails only when none of the four is set; selecting more than one is not flagged.
	''' </summary>
	Public Sub ReportCheckDutyStatus(activeBool As Boolean, inActiveBool As Boolean, tarBool As Boolean, atAdswBool As Boolean)
		If activeBool = False AndAlso
				inActiveBool = False AndAlso
				tarBool = False AndAlso
				atAdswBool = False Then
			Call LogMsg("5", "Failed", "", "", "Must select one of Active, Inactive, FTS, or ATADSW/265")
		End If
	End Sub

	''' <summary>
	''' The length and character checks are independent, so one value can fail several of them.
	''' "12A4" fails the length check and the first-four check. Its fifth-character check passes,
	''' because Mid returns "" and InStr of an empty string returns 1. Positions are read from the
	''' untrimmed value, while length uses the trimmed one.
	''' </summary>
	Public Sub ReportCheckUic(Optional theUnitIdentCode = Nothing)
		If IsDBNull(theUnitIdentCode) OrElse Len(Trim(theUnitIdentCode)) = 0 Then
			Call LogMsg("6", "Failed", "", "", "Not marked")
		Else
			If Len(Trim(theUnitIdentCode)) <> 5 Then
				Call LogMsg("6", "Failed", "", "", "Must be 5 characters long")
			End If
			If InStr("0123456789", Mid(theUnitIdentCode, 1, 1)) = 0 OrElse InStr("0123456789", Mid(theUnitIdentCode, 2, 1)) = 0 OrElse InStr("0123456789", Mid(theUnitIdentCode, 3, 1)) = 0 OrElse InStr("0123456789", Mid(theUnitIdentCode, 4, 1)) = 0 Then
				Call LogMsg("6", "Failed", "", "", "First 4 characters must be numeric")
			End If
			' UCase lets a lowercase fifth character pass, but the first four must be digits.
			If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", UCase(Mid(theUnitIdentCode, 5, 1))) = 0 Then
				Call LogMsg("6", "Failed", "", "", "Fifth character is illegal")
			End If
		End If
	End Sub

	Public Sub ReportCheckShipStation(Optional shipStation = Nothing)
		If IsDBNull(shipStation) OrElse Len(Trim(shipStation)) = 0 Then
			Call LogMsg("7", "Failed", "", "", "Not marked")
		End If
	End Sub

	Public Sub ReportCheckPromotionStatus(Optional ps = Nothing)
		If IsDBNull(ps) OrElse Len(Trim(ps)) = 0 Then
			Call LogMsg("8", "Failed", "", "", "Not marked")
		ElseIf CStr(ps) <> "REGULAR" AndAlso CStr(ps) <> "FROCKED" AndAlso CStr(ps) <> "SELECTED" AndAlso CStr(ps) <> "SPOT" Then
			Call LogMsg("8", "Failed", "", "", "Invalid value")
		End If
	End Sub

	Public Sub ReportCheckDateReported(Optional dr = Nothing)
		If IsDBNull(dr) OrElse Len(Trim(dr)) = 0 Then
			Call LogMsg("9", "Failed", "", "", "Not marked")
		End If
	End Sub

	Public Sub ReportCheckOccasionForReport(periodic As Boolean,
										detind As Boolean,
										frock As Boolean,
										special As Boolean)
		' Special must stand alone; the other three occasions may be combined with each other
		' without error.
		If Not special Then
			If Not periodic AndAlso
					Not detind AndAlso
					Not frock Then
				Call LogMsg("10-13", "Failed", "", "", "Not marked")
			End If
		Else
			If periodic OrElse detind OrElse frock Then
				Call LogMsg("10-13", "Failed", "", "", "Cannot combine Special with any other Occasion for Report")
			End If
		End If
	End Sub

	''' <summary>
	''' A missing From or To date is logged separately. The order, span and periodic checks run only
	''' when both dates are present.
	''' </summary>
	Public Sub ReportCheckToFromDate(dateReader As OleDbDataReader)
		If IsDBNull(dateReader("FromDate")) Then
			Call LogMsg("14", "Failed", "", "", "Not marked")
		End If
		If IsDBNull(dateReader("ToDate")) Then
			Call LogMsg("15", "Failed", "", "", "Not marked")
		End If
		If Not IsDBNull(dateReader("FromDate")) AndAlso Not IsDBNull(dateReader("ToDate")) Then
			' The checks are chained, so a reversed range skips the 15-month and periodic checks.
			' Equal dates are accepted.
			If CDate(dateReader("FromDate")) > CDate(dateReader("ToDate")) Then
				Call LogMsg("14-15", "Failed", "", "", "To Date cannot be before the From Date")
			ElseIf Not DateDiff15MonthsElegible(dateReader) Then
				Call LogMsg("14-15", "Failed", "", "", "Report time span cannot be over 15 months")
			ElseIf CBool(dateReader("Periodic")) AndAlso Not IsDBNull(dateReader("RATE")) Then
				' The date is formatted as a two-digit year, a month abbreviation and a day, then
				' uppercased. That string is passed to IsPeriodicToDate along with the rate and
				' the duty-status flags.
				Dim toDate As String = UCase(Format(dateReader("ToDate"), "yyMMMdd"))
				If Not IsPeriodicToDate(CStr(dateReader("RATE")), toDate, CBool(dateReader("active")), CBool(dateReader("inactive")), CBool(dateReader("tar")), CBool(dateReader("atadsw"))) Then
					Dim mbrName As Object = If(CStr(dateReader("ReportType")) = "Chief", CombineNameFields(dateReader("FirstName"), dateReader("MI"), dateReader("LastName"), dateReader("Suffix")), dateReader("FullName"))
					' This is the only check that passes the member's SSN and name, so in
					' non-Report mode the line shows who failed.
					Call LogMsg("15", "Failed", dateReader("SSN"), mbrName, toDate & " ToDate not periodic date")
				End If
			End If
		End If
	End Sub

	Public Sub ReportCheckTypeOfReport(regular As Boolean, concurrent As Boolean, opscdr As Boolean, rptType As String)
		' Eval reports need Regular or Concurrent, and OpsCdr does not satisfy them. Other types
		' pass with any one of the three, and the two branches log different block ranges.
		If Not regular AndAlso Not concurrent AndAlso rptType = "Eval" Then
			Call LogMsg("17-18", "Failed", "", "", "Not marked")
		ElseIf Not regular AndAlso Not concurrent AndAlso Not opscdr Then
			Call LogMsg("17-19", "Failed", "", "", "Not marked")
		End If
	End Sub

	Public Sub ReportCheckPhysicalReadinessDT(Optional prtdt = Nothing, Optional prt = Nothing)
		' Both blank or both filled passes; the empty branches leave only the case where exactly
		' one is filled to fail.
		If (IsDBNull(prtdt) OrElse Len(Trim(prtdt)) = 0) AndAlso (IsDBNull(prt) OrElse Len(Trim(prt)) = 0) Then
		ElseIf (Not IsDBNull(prtdt) AndAlso Len(Trim(prtdt)) > 0) AndAlso (Not IsDBNull(prt) AndAlso Len(Trim(prt)) > 0) Then
		Else
			Call LogMsg("20", "Failed", "", "", "Either Physical Readiness or PFT Date Not marked")
		End If
	End Sub

	Public Sub ReportCheckPhysicalReadiness(Optional prt = Nothing)
		If IsDBNull(prt) OrElse Len(Trim(prt)) = 0 Then
			Call LogMsg("20", "Failed", "", "", "Physical Readiness Not marked")
		End If
	End Sub

	Public Sub ReportCheckBilletSubcat(rptType As String, nob As Boolean, bs As Object)
		If IsDBNull(bs) OrElse Len(Trim(bs)) = 0 Then
			Call LogMsg("21", "Failed", "", "", "Not marked")
		ElseIf nob AndAlso CStr(bs) <> "NA" Then
			Call LogMsg("21", "Failed", "", "", "Billet Subcategory must be NA for NOB report")
		ElseIf Not ValidSubcat(rptType, bs) Then
			Call LogMsg("21", "Failed", "", "", "Invalid Billet Subcategory")
		End If
	End Sub

End Module
