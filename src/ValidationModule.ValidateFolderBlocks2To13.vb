' Validates every report in one folder of the Reports table and logs each failed item with the
' member's SSN and name. NF_ValidateFolder opens an OleDb connection and reruns the same
' parameterized query once for each check, because each check reads its reader to the end and then
' closes it. The checks run in two phases, field values first and then consistency, with
' NF_Validate.tbErrors read as a shared "No" flag between them. Option Strict Off lets the Object
' values from the reader go straight into Len, Trim, InStr and Mid through late binding.
Option Strict Off
Option Explicit On


Imports System.data.OleDb

Partial Module ValidationModule
	
	Sub NF_ValidateFolder()
		
		
		LogLine("Folder - " & NF_Main.tbFolderFullPath.Text)
		LogLine("Starting Validation")
		LogLine("-------------------")
		
		' Validation runs only when a database path is configured; otherwise only the start and
		' finish lines are logged.
		If Len(My.Settings.DBPath) > 0 Then
			
			Dim cnBELREBEX As OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPath
			IdentifySettings.AddDBProvider(cnBELREBEX)
			
			' The connection is opened before the Try block, so if Open throws, the Finally
			' cleanup never runs.
			Dim cn As New OleDbConnection(cnBELREBEX.ConnectionString)
			cn.Open()
			Dim cmdValidate As New OleDbCommand("Select * from Reports where Parent = ? order by reportid", cn)
			Dim rs As OleDbDataReader = Nothing
			Try
			
			cmdValidate.Parameters.Clear()
			' The parent key is "a " plus the selection box's value as an integer, so " 12 "
			' becomes "a 12"; non-numeric text makes CInt throw inside the Try, and Finally still
			' closes the connection.
			cmdValidate.Parameters.AddWithValue("Parent", "a " & CInt(Trim(NF_Main.tbFolderSelection.Text)))
			
			rs = cmdValidate.ExecuteReader
			
			' HasRows is tested only on this first reader, which FolderCheckRate then reads and
			' closes.
			If rs.HasRows Then
				LogLine("Checking field values")
				FolderCheckRate(rs)
				' A reader cannot be rewound, and each check closes the one it receives, so every
				' check gets a fresh ExecuteReader on the same command and parameter.
				rs = cmdValidate.ExecuteReader
				FolderCheckDesig(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckSsn(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckDutyStatus(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckUic(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckShipStation(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPromotionStatus(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckDateReported(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckOccasionForReport(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPeriodic(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPeriodicDates(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckSpecial(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckToFromDate(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckTypeOfReport(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPhysicalReadiness(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckBilletSubcat(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckReportingSenior(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSGrade(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSTitle(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSUic(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckAchievements(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPrimaryDuty(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckDuties(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckDateCounseled(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckCounseler(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckTraits(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckCareerRecommend(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRetention(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSAddress(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRRSInfo(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPromotionRecommend(rs)
				' If the flag still reads "No", the value phase found nothing; otherwise it is
				' reset to "No" so the consistency phase's result is judged on its own.
				If NF_Validate.tbErrors.Text = "No" Then
					LogLine("No errors found")
				Else
					NF_Validate.tbErrors.Text = "No"
				End If
				LogLine("Checking field consistency")
				rs = cmdValidate.ExecuteReader
				FolderCheckRateConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckDesigConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckDutyStatusConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckUicConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPromotionStatusConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckToDateConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckNOBConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRegularConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckBilletSubcatConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckReportingSeniorConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSGradeConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSDesigConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSTitleConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSUicConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckRSSsnConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCalcSummaryConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckSummaryConsistency(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckSummaryNumbers(rs)
				rs = cmdValidate.ExecuteReader
				FolderCheckPromRecSummary(rs)
				' The flag is not reset after this phase, so a later run starts from whatever
				' value it holds now.
				If NF_Validate.tbErrors.Text = "No" Then
					LogLine("No Consistency errors found")
				End If
			Else
				LogLine("No reports in folder")
			End If
			Finally
			' rs holds only the last reader here; every earlier one was already closed by its
			' check.
			If rs IsNot Nothing Then
				rs.Close()
				rs.Dispose()
			End If
			cn.Close()
			cn.Dispose()
			End Try
		End If
		LogLine("--------------------------")
		LogLine("Finished Validation")
		
	End Sub
	
	''' <summary>
	''' A rate that is null or blank, or one that RateToPayGrade maps to an empty paygrade, is
	''' logged as item 2.
	''' </summary>
	Sub FolderCheckRate(ByVal rs As OleDbDataReader)
		
		While rs.Read
			If Not IsDBNull(rs("Rate")) AndAlso Len(Trim(rs("Rate"))) <> 0 Then
				If Len(Trim(RateToPayGrade(rs("Rate")))) = 0 Then
					' Chief reports build the name from its parts, while other types and a null
					' ReportType use FullName; every check below picks the name this way.
					LogMsg("2", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not a valid paygrade")
				End If
			Else
				LogMsg("2", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not a valid paygrade")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	''' <summary>
	''' Rows marked NOB are skipped; blank or null designators pass, and the rules depend on the
	''' report type.
	''' </summary>
	Sub FolderCheckDesig(ByVal rs As OleDbDataReader)
		
		While rs.Read
			If Not CBool(rs("NOB")) Then
				If Not IsDBNull(rs("desig")) Then
					Dim memberName As Object = If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")))
					If Len(Trim(rs("desig"))) > 0 Then
						' For Eval and Chief reports the designator must have no space and at most
						' one slash, so "A/B" passes and "A/B/C" fails.
						If (CStr(rs("reporttype")) = "Eval") OrElse (CStr(rs("reporttype")) = "Chief") Then
							If InStr(rs("desig"), " ") > 0 Then
								LogMsg("3", "Failed", rs("SSN"), memberName, "Contains a space")
							End If
							If Occurrences(rs("desig"), "/") > 1 Then
								LogMsg("3", "Failed", rs("SSN"), memberName, "More than 2 desigs listed")
							End If
						Else
							' Other report types are checked only when the designator has exactly
							' four characters; other lengths are never flagged.
							If Len(rs("Desig")) = 4 Then
								' Fails if any of the four characters is not numeric, so "11X0"
								' fails on its third character.
								If Not (IsNumeric(Mid(rs("desig"), 1, 1)) AndAlso IsNumeric(Mid(rs("desig"), 2, 1)) AndAlso IsNumeric(Mid(rs("desig"), 3, 1))) OrElse Not IsNumeric(Mid(rs("desig"), 4, 1)) Then
									LogMsg("3", "Failed", rs("SSN"), memberName, "Not valid officer desig")
								End If
								
							End If
						End If
						
					End If
				End If
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckSsn(ByVal rs As OleDbDataReader)
		
		While rs.Read
			' The SSN is passed through FillSocSecNmb with length 9, and a result of nine zeros
			' counts as not entered.
			If FillSocSecNmb(rs("SSN"), 9, False) = "000000000" Then
				LogMsg("4", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not marked")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckDutyStatus(ByVal rs As OleDbDataReader)
		
		While rs.Read
			' At least one of the four duty-status flags must be set; setting more than one is not
			' flagged here.
			If Not CBool(rs("active")) AndAlso Not CBool(rs("inactive")) AndAlso Not CBool(rs("tar")) AndAlso Not CBool(rs("atadsw")) Then
				LogMsg("5", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not marked")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckUic(ByVal rs As OleDbDataReader)
		
		While rs.Read
			If IsDBNull(rs("uic")) OrElse Len(Trim(rs("uic"))) = 0 Then
				LogMsg("6", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not marked")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckShipStation(ByVal rs As OleDbDataReader)
		
		While rs.Read
			If IsDBNull(rs("shipstation")) OrElse Len(Trim(rs("shipstation"))) = 0 Then
				LogMsg("7", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not marked")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckPromotionStatus(ByVal rs As OleDbDataReader)
		
		While rs.Read
			If Not CBool(rs("NOB")) Then
				Dim memberName As Object = If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix")))
				If IsDBNull(rs("PromotionStatus")) OrElse Len(Trim(rs("PromotionStatus"))) = 0 Then
					LogMsg("8", "Failed", rs("SSN"), memberName, "Not marked")
				ElseIf InStr("REGULAR*FROCKED*SELECTED*SPOT", rs("PromotionStatus")) = 0 Then 
					LogMsg("8", "Failed", rs("SSN"), memberName, "Not a valid Promotion Status")
				End If
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckDateReported(ByVal rs As OleDbDataReader)
		
		While rs.Read
			If IsDBNull(rs("DateReported")) OrElse Len(Trim(rs("DateReported"))) = 0 Then
				LogMsg("9", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not marked")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckOccasionForReport(ByVal rs As OleDbDataReader)
		
		Dim Test As Integer
		
		While rs.Read
			' Counts the four occasion flags; only a count of 0 is logged, so a row with two flags
			' set gives 2 and passes this check.
			Test = If(CBool(rs("Periodic")), 1, 0) + If(CBool(rs("DetInd")), 1, 0) + If(CBool(rs("Frocking")), 1, 0) + If(CBool(rs("Special")), 1, 0)
			If Test = 0 Then
				LogMsg("10-13", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not marked")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckPeriodic(ByVal rs As OleDbDataReader)
		Dim Test As Boolean
		
		' The first row's Periodic flag is the reference, and each later row is compared to it, so
		' only rows that differ from the first are logged, never the first itself.
		rs.Read()
		Test = CBool(rs("Periodic"))
		
		While rs.Read
			If Not Test = CBool(rs("Periodic")) Then
				LogMsg("10", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not consistent within group")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckPeriodicDates(ByVal rs As OleDbDataReader)
		Dim testymd As String
		
		While rs.Read
			' Only periodic reports that have a ToDate and a non-blank rate are checked; others
			' pass silently.
			If CBool(rs("Periodic")) = True Then
				If Not IsDBNull(rs("todate")) AndAlso Not IsDBNull(rs("RATE")) Then
					If Len(Trim(rs("RATE"))) > 0 Then
						' The date becomes an upper-cased two-digit year, month abbreviation and
						' two-digit day, and this same string is passed to IsPeriodicToDate and
						' shown in the log message.
						testymd = UCase(Format(rs("ToDate"), "yyMMMdd"))
						If Not IsPeriodicToDate(rs("RATE"), testymd, CBool(rs("active")), CBool(rs("inactive")), CBool(rs("tar")), CBool(rs("atadsw"))) Then
							LogMsg("15", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), testymd & " ToDate not periodic date")
						End If
					End If
				End If
			End If
		End While
		
		rs.Close()
		
	End Sub
	
	Sub FolderCheckSpecial(ByVal rs As OleDbDataReader)
		Dim Test As Boolean
		
		' Uses the same first-row reference as FolderCheckPeriodic, applied to the Special flag
		' and logged as item 13.
		rs.Read()
		Test = CBool(rs("Special"))
		
		While rs.Read
			If Not Test = CBool(rs("Special")) Then
				LogMsg("13", "Failed", rs("SSN"), If(IsDBNull(rs("ReportType")) OrElse CStr(rs("ReportType")) <> "Chief", rs("FullName"), CombineNameFields(rs("FirstName"), rs("MI"), rs("LastName"), rs("Suffix"))), "Not consistent within group")
			End If
		End While
		
		rs.Close()
		
	End Sub
	
End Module
