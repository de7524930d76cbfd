' Inserts one new "Chief" row into the Reports table of an OleDb database, built from the controls
' on the NF_Chief form and the folder text on NF_Main. InsertChief runs only while
' My.Settings.ScreenAction is "Create"; it grows the column list and a matching "values(" string
' in step, adding one positional parameter for each field that has content. After the insert it
' reads back the highest ReportId for the same Parent value and shows it on NF_Main. It then
' optionally rewrites the five summary columns, and switches ScreenAction to "Update" so a second
' call does not insert a second row.
Imports System.Data.OleDb
Imports System.Math

Partial Module ChiefControllerModule
    ''' <summary>
    ''' Reads the NF_Main and NF_Chief form instances directly rather than taking arguments, so
    ''' those forms must hold the values to save when this is called; it returns nothing and reports
    ''' its result only through NF_Main's text boxes and the ScreenAction setting.
    ''' </summary>
    Public Sub InsertChief()
        If My.Settings.ScreenAction = "Create" Then
            ' A blank or unset DBPath skips all database work; Len of an empty setting is 0, so no
            ' connection is attempted and the form values are not saved.
            If Len(My.Settings.DBPath) > 0 Then
                ' The builder returned here is passed to AddDBProvider before its ConnectionString
                ' is read on the next line, so whatever that call sets on it is part of the string
                ' used to open the connection.
                Dim dbConnectionString = IdentifySettings.AddDataSourceDBPath
                IdentifySettings.AddDBProvider(dbConnectionString)
                ' One connection is opened here and shared by the insert, the ReportId lookup and
                ' the optional summary update that follow, all in this order.
                Dim dbconn = New OleDbConnection(dbConnectionString.ConnectionString)
                dbconn.Open()
                Dim myCommand = New OleDbCommand("INSERT into Reports (", dbconn)
                ' valuesCmd is built in parallel with the command text: every column name appended
                ' to CommandText is matched by exactly one "?" here and one parameter on the
                ' command, keeping the three in the same count and order.
                Dim valuesCmd As String = "values("
                myCommand.Parameters.Clear()
                ' Parent and Reporttype are the only columns always written besides IsValidated;
                ' every other column is added only when its control has content, so the
                ' statement's width varies from one call to the next.
                myCommand.CommandText += "Parent, Reporttype"
                valuesCmd += "?, ?"
                ' OleDb binds "?" placeholders by position, not by the name given to AddWithValue,
                ' so this first parameter fills Parent because it is added first; reordering these
                ' calls would put values into the wrong columns.
                myCommand.Parameters.AddWithValue("Parent", "a " & Trim(NF_Main.tbFolderSelection.Text))
                myCommand.Parameters.AddWithValue("ReportType", "Chief")
                ' Each text field follows this two-step gate: a Nothing Text is skipped, and so is
                ' text that is blank after Trim, so a box holding only spaces adds no column and
                ' the database default applies.
                If NF_Chief.tbCFullName.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCFullName.Text)) > 0 Then
                        myCommand.CommandText += ", Fullname"
                        valuesCmd += ", ?"
                        ' Left caps the trimmed name at 27 characters; a 30-character name keeps
                        ' only its first 27, and shorter names pass unchanged.
                        myCommand.Parameters.AddWithValue("FullName", Left(Trim(NF_Chief.tbCFullName.Text), 27))
                    End If
                End If
                If NF_Chief.tbCLastName.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCLastName.Text)) > 0 Then
                        myCommand.CommandText += ", LastName"
                        valuesCmd += ", ?"
                        ' Last and first names share the 27-character cap used for the full name,
                        ' applied after trimming, so leading spaces do not eat into the limit.
                        myCommand.Parameters.AddWithValue("LastName", Left(Trim(NF_Chief.tbCLastName.Text), 27))
                    End If
                End If
                If NF_Chief.tbCFirstName.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCFirstName.Text)) > 0 Then
                        myCommand.CommandText += ", FirstName"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("FirstName", Left(Trim(NF_Chief.tbCFirstName.Text), 27))
                    End If
                End If
                If NF_Chief.tbCMI.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCMI.Text)) > 0 Then
                        myCommand.CommandText += ", MI"
                        valuesCmd += ", ?"
                        ' The middle initial and suffix are trimmed but not truncated, so their
                        ' length is left to whatever the Reports column accepts.
                        myCommand.Parameters.AddWithValue("MI", Trim(NF_Chief.tbCMI.Text))
                    End If
                End If
                If NF_Chief.tbCSuffix.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCSuffix.Text)) > 0 Then
                        myCommand.CommandText += ", Suffix"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("Suffix", Trim(NF_Chief.tbCSuffix.Text))
                    End If
                End If
                ' For combo boxes the gate uses Text, so a typed value counts as well as one
                ' picked from the list.
                If NF_Chief.coCRate.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.coCRate.Text)) > 0 Then
                        myCommand.CommandText += ", Rate"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("Rate", Trim(NF_Chief.coCRate.Text))
                    End If
                End If
                ' Only the first designator box is read for the Desig column.
                If NF_Chief.tbCDesig1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCDesig1.Text)) > 0 Then
                        myCommand.CommandText += ", Desig"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("Desig", Trim(NF_Chief.tbCDesig1.Text))
                    End If
                End If
                ' Blank-after-Trim skips the SSN, but when it is included the untrimmed Text is
                ' handed to FillSocSecNmb rather than the trimmed one.
                If NF_Chief.mbCSocSecNm.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.mbCSocSecNm.Text)) > 0 Then
                        ' Whatever FillSocSecNmb returns for this text, with 9 and False as its
                        ' other arguments, is the value bound to SSN; this file does not look at
                        ' or check that value.
                        Dim value = FillSocSecNmb(NF_Chief.mbCSocSecNm.Text, 9, False)
                        myCommand.CommandText += ", SSN"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("SSN", value)
                    End If
                End If
                ' Checkboxes add their column only when checked, storing -1 (the value CInt gives
                ' for True in Visual Basic); an unchecked box adds no column, so the database
                ' default applies rather than an explicit 0.
                If NF_Chief.cbCActive.Checked = True Then
                    myCommand.CommandText += ", Active"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("Active", -1)
                End If
                If NF_Chief.cbCTAR.Checked = True Then
                    myCommand.CommandText += ", TAR"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("TAR", -1)
                End If
                ' Active, TAR, Inactive and ATADSW are each tested on their own, so any mix of
                ' them, including all four or none, is written as checked.
                If NF_Chief.cbCInactive.Checked = True Then
                    myCommand.CommandText += ", Inactive"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("Inactive", -1)
                End If
                If NF_Chief.cbCATADSW.Checked = True Then
                    myCommand.CommandText += ", ATADSW"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("ATADSW", -1)
                End If
                ' UIC and ShipStation are stored trimmed with no length cap.
                If NF_Chief.tbCUIC.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCUIC.Text)) > 0 Then
                        myCommand.CommandText += ", UIC"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("UIC", Trim(NF_Chief.tbCUIC.Text))
                    End If
                End If
                If NF_Chief.tbCShipStation.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCShipStation.Text)) > 0 Then
                        myCommand.CommandText += ", ShipStation"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("ShipStation", Trim(NF_Chief.tbCShipStation.Text))
                    End If
                End If
                If NF_Chief.coCPromotionStatus.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.coCPromotionStatus.Text)) > 0 Then
                        myCommand.CommandText += ", PromotionStatus"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("PromotionStatus", Trim(NF_Chief.coCPromotionStatus.Text))
                    End If
                End If
                ' Date pickers are gated on their CustomFormat, not their Value: a picker whose
                ' format trims to an empty string is treated as unset and adds no column, while
                ' any non-blank format causes the picker's current Value to be saved.
                If Trim(NF_Chief.dteCDateReported.CustomFormat) IsNot Nothing Then
                    If Len(Trim(NF_Chief.dteCDateReported.CustomFormat)) > 0 Then
                        myCommand.CommandText += ", DateReported"
                        valuesCmd += ", ?"
                        ' Value is the DateTime the picker holds, bound as a date parameter rather
                        ' than as formatted text, so the CustomFormat affects only whether this
                        ' column is written.
                        myCommand.Parameters.AddWithValue("DateReported", NF_Chief.dteCDateReported.Value)
                    End If
                End If
                ' Periodic, DetInd, Frocking and Special are independent checkboxes; each checked
                ' one adds its own -1 column.
                If NF_Chief.cbCPeriodic.Checked = True Then
                    myCommand.CommandText += ", Periodic"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("Periodic", -1)
                End If
                If NF_Chief.cbCDetInd.Checked = True Then
                    myCommand.CommandText += ", DetInd"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("DetInd", -1)
                End If
                If NF_Chief.cbCFrocking.Checked = True Then
                    myCommand.CommandText += ", Frocking"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("Frocking", -1)
                End If
                If NF_Chief.cbCSpecial.Checked = True Then
                    myCommand.CommandText += ", Special"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("Special", -1)
                End If
                ' FromDate and ToDate use the same CustomFormat gate, each checked separately;
                ' nothing here compares the two dates, so a ToDate earlier than FromDate is saved
                ' as given.
                If Trim(NF_Chief.dteCFromDate.CustomFormat) IsNot Nothing Then
                    If Len(Trim(NF_Chief.dteCFromDate.CustomFormat)) > 0 Then
                        myCommand.CommandText += ", FromDate"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("FromDate", NF_Chief.dteCFromDate.Value)
                    End If
                End If
                If Trim(NF_Chief.dteCToDate.CustomFormat) IsNot Nothing Then
                    If Len(Trim(NF_Chief.dteCToDate.CustomFormat)) > 0 Then
                        myCommand.CommandText += ", ToDate"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("ToDate", NF_Chief.dteCToDate.Value)
                    End If
                End If
                If NF_Chief.cbCNOB.Checked = True Then
                    myCommand.CommandText += ", NOB"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("NOB", -1)
                End If
                If NF_Chief.cbCRegular.Checked = True Then
                    myCommand.CommandText += ", Regular"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("Regular", -1)
                End If
                If NF_Chief.cbCConcurrent.Checked = True Then
                    myCommand.CommandText += ", Concurrent"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("Concurrent", -1)
                End If
                If NF_Chief.cbCOpsCdr.Checked = True Then
                    myCommand.CommandText += ", OpsCdr"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("OpsCdr", -1)
                End If
                ' The physical readiness code comes from a combo's trimmed Text, and its date from
                ' the picker gated on CustomFormat just below.
                If NF_Chief.coCPhysicalReadiness2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.coCPhysicalReadiness2.Text)) > 0 Then
                        myCommand.CommandText += ", PhysicalReadiness2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("PhysicalReadiness2", Trim(NF_Chief.coCPhysicalReadiness2.Text))
                    End If
                End If
                If Trim(NF_Chief.dteCPhysicalReadiness.CustomFormat) IsNot Nothing Then
                    If Len(Trim(NF_Chief.dteCPhysicalReadiness.CustomFormat)) > 0 Then
                        myCommand.CommandText += ", PhysicalReadinessDT"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("PhysicalReadinessDT", NF_Chief.dteCPhysicalReadiness.Value)
                    End If
                End If
                ' BilletSubcat is gated on SelectedItem but stores the combo's Text, so a value
                ' typed without choosing a list item is not saved.
                If NF_Chief.coCBilletSubcat.SelectedItem IsNot Nothing Then
                    ' Len on the selected item measures its string form; an item whose text is
                    ' empty adds no column.
                    If Len(NF_Chief.coCBilletSubcat.SelectedItem) > 0 Then
                        myCommand.CommandText += ", BilletSubcat"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("BilletSubcat", NF_Chief.coCBilletSubcat.Text)
                    End If
                End If
                If NF_Chief.tbCReportingSenior.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCReportingSenior.Text)) > 0 Then
                        myCommand.CommandText += ", ReportingSenior"
                        valuesCmd += ", ?"
                        ' The reporting senior field is capped at 18 characters after trimming,
                        ' shorter than the 27 used for names.
                        myCommand.Parameters.AddWithValue("ReportingSenior", Left(Trim(NF_Chief.tbCReportingSenior.Text), 18))
                    End If
                End If
                If NF_Chief.tbCRSLastName.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSLastName.Text)) > 0 Then
                        myCommand.CommandText += ", RSLastName"
                        valuesCmd += ", ?"
                        ' The senior's last name uses the same 27-character cap as the member's
                        ' names; the initials that follow are trimmed only.
                        myCommand.Parameters.AddWithValue("RSLastName", Left(Trim(NF_Chief.tbCRSLastName.Text), 27))
                    End If
                End If
                If NF_Chief.tbCRSFI.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSFI.Text)) > 0 Then
                        myCommand.CommandText += ", RSFI"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RSFI", Trim(NF_Chief.tbCRSFI.Text))
                    End If
                End If
                If NF_Chief.tbCRSMI.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSMI.Text)) > 0 Then
                        myCommand.CommandText += ", RSMI"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RSMI", Trim(NF_Chief.tbCRSMI.Text))
                    End If
                End If
                ' The senior's grade is read from the combo's Text, so typed grades are accepted
                ' alongside list choices.
                If NF_Chief.coCRSGrade.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.coCRSGrade.Text)) > 0 Then
                        myCommand.CommandText += ", RSGrade"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RSGrade", Trim(NF_Chief.coCRSGrade.Text))
                    End If
                End If
                If NF_Chief.tbCRSDesig.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSDesig.Text)) > 0 Then
                        myCommand.CommandText += ", RSDesig"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RSDesig", Trim(NF_Chief.tbCRSDesig.Text))
                    End If
                End If
                If NF_Chief.tbCRSTitle.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSTitle.Text)) > 0 Then
                        myCommand.CommandText += ", RSTitle"
                        valuesCmd += ", ?"
                        ' The senior's title is cut to 14 characters; for example a 20-character
                        ' title keeps only its first 14.
                        myCommand.Parameters.AddWithValue("RSTitle", Left(Trim(NF_Chief.tbCRSTitle.Text), 14))
                    End If
                End If
                If NF_Chief.tbCRSUIC.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSUIC.Text)) > 0 Then
                        myCommand.CommandText += ", RSUIC"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RSUIC", Trim(NF_Chief.tbCRSUIC.Text))
                    End If
                End If
                If NF_Chief.tbCRSocSecNm.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSocSecNm.Text)) > 0 Then
                        Dim value = FillSocSecNmb(NF_Chief.tbCRSocSecNm.Text, 9, False)
                        myCommand.CommandText += ", RSSSN"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RSSSN", value)
                    End If
                End If
                ' Achievements is gated on trimmed text but stored exactly as typed, so leading or
                ' trailing spaces and line breaks are kept; for example "  Led team " is saved
                ' with its spaces.
                If NF_Chief.tbCAchievements.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCAchievements.Text)) > 0 Then
                        myCommand.CommandText += ", Achievements"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("Achievements", NF_Chief.tbCAchievements.Text)
                    End If
                End If
                If NF_Chief.tbCPrimaryDuty.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCPrimaryDuty.Text)) > 0 Then
                        myCommand.CommandText += ", PrimaryDuty"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("PrimaryDuty", Trim(NF_Chief.tbCPrimaryDuty.Text))
                    End If
                End If
                If NF_Chief.tbCDuties.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCDuties.Text)) > 0 Then
                        myCommand.CommandText += ", Duties"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("Duties", Trim(NF_Chief.tbCDuties.Text))
                    End If
                End If
                ' The counseling date comes from a combo's text and is stored as a string cut to 8
                ' characters, not parsed as a date.
                If NF_Chief.coCDateCounseled.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.coCDateCounseled.Text)) > 0 Then
                        myCommand.CommandText += ", DateCounseled"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("DateCounseled", Left(Trim(NF_Chief.coCDateCounseled.Text), 8))
                    End If
                End If
                If NF_Chief.tbCCounseler.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCCounseler.Text)) > 0 Then
                        myCommand.CommandText += ", Counseler"
                        valuesCmd += ", ?"
                        ' Counselor is capped at 20 characters; the separate last name and
                        ' initials below are trimmed but not truncated.
                        myCommand.Parameters.AddWithValue("Counseler", Left(Trim(NF_Chief.tbCCounseler.Text), 20))
                    End If
                End If
                If NF_Chief.tbCCounselerLN.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCCounselerLN.Text)) > 0 Then
                        myCommand.CommandText += ", CounselerLN"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("CounselerLN", Trim(NF_Chief.tbCCounselerLN.Text))
                    End If
                End If
                If NF_Chief.tbCCounselerFI.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCCounselerFI.Text)) > 0 Then
                        myCommand.CommandText += ", CounselerFI"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("CounselerFI", Trim(NF_Chief.tbCCounselerFI.Text))
                    End If
                End If
                If NF_Chief.tbCCounselerMI.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCCounselerMI.Text)) > 0 Then
                        myCommand.CommandText += ", CounselerMI"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("CounselerMI", Trim(NF_Chief.tbCCounselerMI.Text))
                    End If
                End If
                ' Each trait group has one score combo followed by three DN text fields; the score
                ' is converted with CInt while the DN fields are stored as trimmed text.
                If NF_Chief.cbCLead.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCLead.Text)) > 0 Then
                        myCommand.CommandText += ", LEAD"
                        valuesCmd += ", ?"
                        ' CInt converts the combo text to an integer, rounding half to even, so
                        ' "3.5" becomes 4 and "2.5" becomes 2; text that is not numeric raises an
                        ' exception here, before the insert runs.
                        myCommand.Parameters.AddWithValue("LEAD", CInt(NF_Chief.cbCLead.Text))
                    End If
                End If
                ' The three LEAD DN fields are independent, so any of them may be saved without
                ' the others or without a LEAD score.
                If NF_Chief.cbCLEADDN1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCLEADDN1.Text)) > 0 Then
                        myCommand.CommandText += ", LEADDN1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("LEADDN1", Trim(NF_Chief.cbCLEADDN1.Text))
                    End If
                End If
                If NF_Chief.cbCLEADDN2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCLEADDN2.Text)) > 0 Then
                        myCommand.CommandText += ", LEADDN2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("LEADDN2", Trim(NF_Chief.cbCLEADDN2.Text))
                    End If
                End If
                If NF_Chief.cbCLEADDN3.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCLEADDN3.Text)) > 0 Then
                        myCommand.CommandText += ", LEADDN3"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("LEADDN3", Trim(NF_Chief.cbCLEADDN3.Text))
                    End If
                End If
                ' TAC follows the LEAD pattern: a CInt score from the combo and three optional
                ' trimmed DN strings.
                If NF_Chief.cbCTac.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTac.Text)) > 0 Then
                        myCommand.CommandText += ", TAC"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TAC", CInt(NF_Chief.cbCTac.Text))
                    End If
                End If
                If NF_Chief.cbCTACDN1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTACDN1.Text)) > 0 Then
                        myCommand.CommandText += ", TacDN1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TacDN1", Trim(NF_Chief.cbCTACDN1.Text))
                    End If
                End If
                If NF_Chief.cbCTACDN2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTACDN2.Text)) > 0 Then
                        myCommand.CommandText += ", TacDN2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TacDN2", Trim(NF_Chief.cbCTACDN2.Text))
                    End If
                End If
                If NF_Chief.cbCTACDN3.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTACDN3.Text)) > 0 Then
                        myCommand.CommandText += ", TacDN3"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TacDN3", Trim(NF_Chief.cbCTACDN3.Text))
                    End If
                End If
                ' PROF uses the same score-plus-three-DN pattern; the score again goes through
                ' CInt and fails on non-numeric text.
                If NF_Chief.cbCProf.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCProf.Text)) > 0 Then
                        myCommand.CommandText += ", PROF"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("PROF", CInt(NF_Chief.cbCProf.Text))
                    End If
                End If
                If NF_Chief.cbCPROFDN1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCPROFDN1.Text)) > 0 Then
                        myCommand.CommandText += ", ProfDN1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("ProfDN1", Trim(NF_Chief.cbCPROFDN1.Text))
                    End If
                End If
                If NF_Chief.cbCPROFDN2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCPROFDN2.Text)) > 0 Then
                        myCommand.CommandText += ", ProfDN2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("ProfDN2", Trim(NF_Chief.cbCPROFDN2.Text))
                    End If
                End If
                If NF_Chief.cbCPROFDN3.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCPROFDN3.Text)) > 0 Then
                        myCommand.CommandText += ", ProfDN3"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("ProfDN3", Trim(NF_Chief.cbCPROFDN3.Text))
                    End If
                End If
                ' MIS repeats the pattern; its DN columns are MISDN1 to MISDN3.
                If NF_Chief.cbCMis.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMis.Text)) > 0 Then
                        myCommand.CommandText += ", MIS"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MIS", CInt(NF_Chief.cbCMis.Text))
                    End If
                End If
                If NF_Chief.cbCMISDN1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMISDN1.Text)) > 0 Then
                        myCommand.CommandText += ", MISDN1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MISDN1", Trim(NF_Chief.cbCMISDN1.Text))
                    End If
                End If
                If NF_Chief.cbCMISDN2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMISDN2.Text)) > 0 Then
                        myCommand.CommandText += ", MISDN2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MISDN2", Trim(NF_Chief.cbCMISDN2.Text))
                    End If
                End If
                If NF_Chief.cbCMISDN3.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMISDN3.Text)) > 0 Then
                        myCommand.CommandText += ", MISDN3"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MISDN3", Trim(NF_Chief.cbCMISDN3.Text))
                    End If
                End If
                ' EO repeats the pattern; its DN columns are EODN1 to EODN3.
                If NF_Chief.cbCEO.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCEO.Text)) > 0 Then
                        myCommand.CommandText += ", EO"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("EO", CInt(NF_Chief.cbCEO.Text))
                    End If
                End If
                If NF_Chief.cbCEODN1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCEODN1.Text)) > 0 Then
                        myCommand.CommandText += ", EODN1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("EODN1", Trim(NF_Chief.cbCEODN1.Text))
                    End If
                End If
                If NF_Chief.cbCEODN2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCEODN2.Text)) > 0 Then
                        myCommand.CommandText += ", EODN2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("EODN2", Trim(NF_Chief.cbCEODN2.Text))
                    End If
                End If
                If NF_Chief.cbCEODN3.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCEODN3.Text)) > 0 Then
                        myCommand.CommandText += ", EODN3"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("EODN3", Trim(NF_Chief.cbCEODN3.Text))
                    End If
                End If
                ' TEAM repeats the pattern; its DN columns are TEAMDN1 to TEAMDN3.
                If NF_Chief.cbCTeam.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTeam.Text)) > 0 Then
                        myCommand.CommandText += ", TEAM"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TEAM", CInt(NF_Chief.cbCTeam.Text))
                    End If
                End If
                If NF_Chief.cbCTEAMDN1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTEAMDN1.Text)) > 0 Then
                        myCommand.CommandText += ", TEAMDN1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TEAMDN1", Trim(NF_Chief.cbCTEAMDN1.Text))
                    End If
                End If
                If NF_Chief.cbCTEAMDN2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTEAMDN2.Text)) > 0 Then
                        myCommand.CommandText += ", TEAMDN2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TEAMDN2", Trim(NF_Chief.cbCTEAMDN2.Text))
                    End If
                End If
                If NF_Chief.cbCTEAMDN3.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCTEAMDN3.Text)) > 0 Then
                        myCommand.CommandText += ", TEAMDN3"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("TEAMDN3", Trim(NF_Chief.cbCTEAMDN3.Text))
                    End If
                End If
                ' MIL is the last trait group handled; its score is converted with CInt like the
                ' others.
                If NF_Chief.cbCMil.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMil.Text)) > 0 Then
                        myCommand.CommandText += ", MIL"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MIL", CInt(NF_Chief.cbCMil.Text))
                    End If
                End If
                If NF_Chief.cbCMILDN1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMILDN1.Text)) > 0 Then
                        myCommand.CommandText += ", MILDN1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MILDN1", Trim(NF_Chief.cbCMILDN1.Text))
                    End If
                End If
                If NF_Chief.cbCMILDN2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMILDN2.Text)) > 0 Then
                        myCommand.CommandText += ", MILDN2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MILDN2", Trim(NF_Chief.cbCMILDN2.Text))
                    End If
                End If
                If NF_Chief.cbCMILDN3.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.cbCMILDN3.Text)) > 0 Then
                        myCommand.CommandText += ", MILDN3"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("MILDN3", Trim(NF_Chief.cbCMILDN3.Text))
                    End If
                End If
                If NF_Chief.tbCRecommendA.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRecommendA.Text)) > 0 Then
                        myCommand.CommandText += ", RecommendA"
                        valuesCmd += ", ?"
                        ' Mid starting at 1 with length 20 keeps at most the first 20 characters,
                        ' the same as Left with 20; shorter text is unchanged.
                        myCommand.Parameters.AddWithValue("RecommendA", Mid(Trim(NF_Chief.tbCRecommendA.Text), 1, 20))
                    End If
                End If
                If NF_Chief.tbCRecommendB.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRecommendB.Text)) > 0 Then
                        myCommand.CommandText += ", RecommendB"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RecommendB", Mid(Trim(NF_Chief.tbCRecommendB.Text), 1, 20))
                    End If
                End If
                ' Comments, like Achievements, is tested on trimmed text but saved untrimmed.
                If NF_Chief.tbCComments.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCComments.Text)) > 0 Then
                        myCommand.CommandText += ", Comments"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("Comments", NF_Chief.tbCComments.Text)
                    End If
                End If
                ' The promotion recommendation is gated on a selected item; typed text with no
                ' selection adds no column.
                If NF_Chief.coCIndPromRecom.SelectedItem IsNot Nothing Then
                    If Len(NF_Chief.coCIndPromRecom.SelectedItem) > 0 Then
                        myCommand.CommandText += ", PromotionRecom"
                        valuesCmd += ", ?"
                        ' Find returns the first element of promRecomArray whose PromotionDn
                        ' equals the selected item's string, so the displayed label is translated
                        ' into the stored value.
                        Dim values = promRecomArray.Find(Function(d) d.PromotionDn = NF_Chief.coCIndPromRecom.SelectedItem.ToString)
                        ' The column receives the matched element's PromotionVal, not the label
                        ' shown in the combo.
                        myCommand.Parameters.AddWithValue("PromotionRecom", values.PromotionVal)
                    End If
                End If
                ' The RSCA box is skipped only when its trimmed text is exactly "."; any other
                ' text, including an empty one, adds the column.
                If NF_Chief.mbCRSCA.Text IsNot Nothing Then
                    ' For example a text of "." adds no column, while " 3.50" is included and
                    ' stored untrimmed with its leading space.
                    If Trim(NF_Chief.mbCRSCA.Text) <> "." Then
                        myCommand.CommandText += ", RSCA"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RSCA", NF_Chief.mbCRSCA.Text)
                    End If
                End If
                ' Summary rank is written only when the box's Text is non-empty at save time.
                ' The value stored is the Text converted by CInt, so non-numeric text throws here.
                If NF_Chief.mbCSummaryRank.Text IsNot Nothing Then
                    ' Unlike the other text gates, this length test uses the untrimmed Text, so
                    ' text made only of spaces passes and then reaches CInt.
                    If Len(NF_Chief.mbCSummaryRank.Text) > 0 Then
                        myCommand.CommandText += ", SummaryRank"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("SummaryRank", CInt(NF_Chief.mbCSummaryRank.Text))
                    End If
                End If
                ' StatementYes and StatementNo are tested separately, so both, one or neither can
                ' be saved as -1.
                If NF_Chief.cbCStatementYes.Checked = True Then
                    myCommand.CommandText += ", StatementYes"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("StatementYes", -1)
                End If
                If NF_Chief.cbCStatementNo.Checked = True Then
                    myCommand.CommandText += ", StatementNo"
                    valuesCmd += ", ?"
                    myCommand.Parameters.AddWithValue("StatementNo", -1)
                End If
                If NF_Chief.tbCSummarySP.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCSummarySP.Text)) > 0 Then
                        myCommand.CommandText += ", SummarySP"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("SummarySP", Trim(NF_Chief.tbCSummarySP.Text))
                    End If
                End If
                If NF_Chief.tbCSummaryProg.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCSummaryProg.Text)) > 0 Then
                        myCommand.CommandText += ", SummaryProg"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("SummaryProg", Trim(NF_Chief.tbCSummaryProg.Text))
                    End If
                End If
                If NF_Chief.tbCSummaryProm.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCSummaryProm.Text)) > 0 Then
                        myCommand.CommandText += ", SummaryProm"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("SummaryProm", Trim(NF_Chief.tbCSummaryProm.Text))
                    End If
                End If
                If NF_Chief.tbCSummaryMP.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCSummaryMP.Text)) > 0 Then
                        myCommand.CommandText += ", SummaryMP"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("SummaryMP", Trim(NF_Chief.tbCSummaryMP.Text))
                    End If
                End If
                If NF_Chief.tbCSummaryEP.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCSummaryEP.Text)) > 0 Then
                        myCommand.CommandText += ", SummaryEP"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("SummaryEP", Trim(NF_Chief.tbCSummaryEP.Text))
                    End If
                End If
                If NF_Chief.tbCRSInfo.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSInfo.Text)) > 0 Then
                        myCommand.CommandText += ", RSInfo"
                        valuesCmd += ", ?"
                        ' RSInfo has the same 18-character cap as the reporting senior field.
                        myCommand.Parameters.AddWithValue("RSInfo", Left(Trim(NF_Chief.tbCRSInfo.Text), 18))
                    End If
                End If
                If NF_Chief.tbCRRSLastName.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRRSLastName.Text)) > 0 Then
                        myCommand.CommandText += ", RRSLastName"
                        valuesCmd += ", ?"
                        ' The reviewing senior's last name is capped at 25 characters, slightly
                        ' shorter than the 27 used for the other last names.
                        myCommand.Parameters.AddWithValue("RRSLastName", Left(Trim(NF_Chief.tbCRRSLastName.Text), 25))
                    End If
                End If
                If NF_Chief.tbCRRSFI.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRRSFI.Text)) > 0 Then
                        myCommand.CommandText += ", RRSFI"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RRSFI", Trim(NF_Chief.tbCRRSFI.Text))
                    End If
                End If
                If NF_Chief.tbCRRSMI.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRRSMI.Text)) > 0 Then
                        myCommand.CommandText += ", RRSMI"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RRSMI", Trim(NF_Chief.tbCRRSMI.Text))
                    End If
                End If
                ' The reviewing senior's grade is gated on and read from SelectedItem, so only a
                ' list choice is saved, trimmed.
                If NF_Chief.coCRRSGrade.SelectedItem IsNot Nothing Then
                    If Len(NF_Chief.coCRRSGrade.SelectedItem) > 0 Then
                        myCommand.CommandText += ", RRSGrade"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("RRSGrade", Trim(NF_Chief.coCRRSGrade.SelectedItem.ToString))
                    End If
                End If
                If NF_Chief.tbCRRSCommand.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRRSCommand.Text)) > 0 Then
                        myCommand.CommandText += ", RRSCommand"
                        valuesCmd += ", ?"
                        ' RRSCommand is capped at 30 characters.
                        myCommand.Parameters.AddWithValue("RRSCommand", Left(Trim(NF_Chief.tbCRRSCommand.Text), 30))
                    End If
                End If
                ' Lower-case column names from here on are matched by the database as usual for
                ' OleDb column names; only the position of each parameter matters for binding.
                If NF_Chief.tbCRRSUIC.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRRSUIC.Text)) > 0 Then
                        myCommand.CommandText += ", rrsuic"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rrsuic", Trim(NF_Chief.tbCRRSUIC.Text))
                    End If
                End If
                ' The first address line is trimmed with no cap, while the two further lines below
                ' are cut to 30 characters.
                If NF_Chief.tbCRSAddress.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSAddress.Text)) > 0 Then
                        myCommand.CommandText += ", rsaddress"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rsaddress", Trim(NF_Chief.tbCRSAddress.Text))
                    End If
                End If
                If NF_Chief.tbCRSAddress1.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSAddress1.Text)) > 0 Then
                        myCommand.CommandText += ", rsaddress1"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rsaddress1", Mid(Trim(NF_Chief.tbCRSAddress1.Text), 1, 30))
                    End If
                End If
                If NF_Chief.tbCRSAddress2.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSAddress2.Text)) > 0 Then
                        myCommand.CommandText += ", rsaddress2"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rsaddress2", Mid(Trim(NF_Chief.tbCRSAddress2.Text), 1, 30))
                    End If
                End If
                If NF_Chief.tbCRSCity.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.tbCRSCity.Text)) > 0 Then
                        myCommand.CommandText += ", rscity"
                        valuesCmd += ", ?"
                        ' The city is cut to 15 characters.
                        myCommand.Parameters.AddWithValue("rscity", Mid(Trim(NF_Chief.tbCRSCity.Text), 1, 15))
                    End If
                End If
                ' The state is read from SelectedItem, so a typed state that was not chosen from
                ' the list is not saved.
                If NF_Chief.coCRSState.SelectedItem IsNot Nothing Then
                    If Len(Trim(NF_Chief.coCRSState.SelectedItem.ToString)) > 0 Then
                        myCommand.CommandText += ", rsstate"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rsstate", Trim(NF_Chief.coCRSState.SelectedItem.ToString))
                    End If
                End If
                ' ZIP, phone and DSN come from masked boxes and are stored as their trimmed Text,
                ' which may include any literal characters the mask shows.
                If NF_Chief.mbCRSZipCd.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.mbCRSZipCd.Text)) > 0 Then
                        myCommand.CommandText += ", rszipcd"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rszipcd", Trim(NF_Chief.mbCRSZipCd.Text))
                    End If
                End If
                If NF_Chief.mbCRSPhone.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.mbCRSPhone.Text)) > 0 Then
                        myCommand.CommandText += ", rsphone"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rsphone", Trim(NF_Chief.mbCRSPhone.Text))
                    End If
                End If
                If NF_Chief.mbCRSDSN.Text IsNot Nothing Then
                    If Len(Trim(NF_Chief.mbCRSDSN.Text)) > 0 Then
                        myCommand.CommandText += ", rsdsn"
                        valuesCmd += ", ?"
                        myCommand.Parameters.AddWithValue("rsdsn", Trim(NF_Chief.mbCRSDSN.Text))
                    End If
                End If
                ' IsValidated is always the last column and always 0, so every row inserted here
                ' starts out not validated.
                myCommand.CommandText += ", IsValidated"
                valuesCmd += ", ?"
                myCommand.Parameters.AddWithValue("IsValidated", 0)
                ' Closes both lists and joins them; with only the required fields and no other
                ' input the result is "INSERT into Reports (Parent, Reporttype, IsValidated)
                ' values(?, ?, ?)".
                myCommand.CommandText += ") " & valuesCmd & ")"
                ' Any database error, such as a too-long value or a mismatched type, is raised
                ' from here and leaves the later steps, including the mode change, undone.
                myCommand.ExecuteNonQuery()
                ' The new row's id is found by taking the largest ReportId among rows with the
                ' same Parent, which gives the new row only if it holds the highest id under that
                ' Parent.
                Dim myCommand2 = New OleDbCommand("Select max(ReportId) from Reports where parent = ? ", dbconn)
                Dim ret As Object
                myCommand2.Parameters.Clear()
                myCommand2.Parameters.AddWithValue("parent", "a " & Trim(NF_Main.tbFolderSelection.Text))
                ret = myCommand2.ExecuteScalar()
                ' Appending an empty string turns the scalar into display text for NF_Main, which
                ' later work can use to find this report.
                NF_Main.tbRptId.Text = CStr(ret) & ""
                NF_Main.tbRptType.Text = "Chief"

                ' With auto summary on, the five summary columns are rewritten after the insert
                ' using their trimmed text, including empty strings, unlike the insert, which
                ' skipped blank fields.
                If NF_Chief.AutoSummaryToolStripMenuItem.Checked = True Then
                    ' The WHERE clause filters only on Parent, so every Reports row sharing that
                    ' Parent gets these summary values, not only the row just inserted.
                    Dim myCommand6 = New OleDbCommand("UPDATE Reports " & "SET SummarySP=?, SummaryProg=?, SummaryProm=?, " & "SummaryMP=?, SummaryEP=? " & "WHERE Parent = ? ", dbconn)
                    myCommand6.Parameters.Clear()
                    myCommand6.Parameters.AddWithValue("SummarySP", Trim(NF_Chief.tbCSummarySP.Text))
                    myCommand6.Parameters.AddWithValue("SummaryProg", Trim(NF_Chief.tbCSummaryProg.Text))
                    myCommand6.Parameters.AddWithValue("SummaryProm", Trim(NF_Chief.tbCSummaryProm.Text))
                    myCommand6.Parameters.AddWithValue("SummaryMP", Trim(NF_Chief.tbCSummaryMP.Text))
                    myCommand6.Parameters.AddWithValue("SummaryEP", Trim(NF_Chief.tbCSummaryEP.Text))
                    ' Parent is the sixth parameter and must stay last to line up with the final
                    ' "?" in the WHERE clause.
                    myCommand6.Parameters.AddWithValue("Parent", "a " & NF_Main.tbFolderSelection.Text)
                    myCommand6.ExecuteNonQuery()
                End If

                My.Settings.ScreenAction = "Update"
                ' The connection is closed and disposed only on this success path, after all three
                ' commands have run.
                dbconn.Close()
                dbconn.Dispose()
            End If
        End If
    End Sub

End Module
