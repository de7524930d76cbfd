' Loads lookup lists from an OLE DB database into the Chief form's drop-downs and into shared
' lists in ProceduresModule, and handles edits to the form's fields. FillComboBoxesChief opens one
' connection and passes it to a series of Load helpers. It copies their results into combo boxes
' and into module lists such as rankRateArray, which the rate handlers later search, so it has to
' run before those handlers fire. Most field handlers set DataHasChanged, which the Close menu
' handler checks so it can offer an insert or update before returning to the main form. Leave
' handlers upper-case text and rebuild derived fields, while Click handlers keep exclusive check
' boxes apart and recompute the ToDate.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class NF_Chief
    Inherits System.Windows.Forms.Form

    'Fills the comboboxes on this form
    Public Sub FillComboBoxesChief()
        ' The connection string is built from the data source helper first and the provider is
        ' added to it before the connection is created.
        Dim connStrBuilder As OleDbConnectionStringBuilder = AddDataSourceDBPathDte()
        AddDBProvider(connStrBuilder)
        Dim conn As New OleDbConnection(connStrBuilder.ConnectionString)

        ' If the connection fails to open, the user sees the message, the connection is released
        ' and dbType is reset to Nothing, and the method returns before any combo box is touched,
        ' so earlier items stay in place.
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error filling Chief Combo Boxes")
            conn.Close()
            conn.Dispose()
            dbType = Nothing
            Exit Sub
        End Try

        Dim physicalReadiness As String
        ' Each combo is cleared before it is filled, so calling this method again does not
        ' duplicate entries.
        coCPhysicalReadiness2.Items.Clear()
        For Each physicalReadiness In LoadPhysicalReadiness(conn)
            coCPhysicalReadiness2.Items.Add(physicalReadiness)
        Next

        Dim promotionStatus As String
        coCPromotionStatus.Items.Clear()
        For Each promotionStatus In LoadPromotionStatus(conn)
            coCPromotionStatus.Items.Add(promotionStatus)
        Next

        Dim billetSubcat As String
        coCBilletSubcat.Items.Clear()
        For Each billetSubcat In LoadBilletSubCat("Chief", conn)
            coCBilletSubcat.Items.Add(billetSubcat)
        Next

        Dim rankRateArray As RankRateClass
        coCRate.Items.Clear()
        ' A blank first item lets the rate stay empty; CoCRate_SelectedIndexChanged treats "" as
        ' no selection and clears the grade and rate boxes.
        coCRate.Items.Add("")
        ' The module list is cleared and refilled in the same order as coCRate, so the Find
        ' lookups in the rate handlers only see rows from this load.
        ProceduresModule.rankRateArray.Clear()
        For Each rankRateArray In LoadRankRating("Chief", conn)
            ProceduresModule.rankRateArray.Add(rankRateArray)
            coCRate.Items.Add(rankRateArray.RankRate)
        Next

        Dim repSrRank As String
        coCRSGrade.Items.Clear()
        coCRRSGrade.Items.Clear()
        coCRSGrade.Items.Add("")
        coCRRSGrade.Items.Add("")
        ' One rank list feeds both reporting senior grade combos, and each combo starts with its
        ' own blank entry.
        For Each repSrRank In LoadRepSrRanks(conn)
            coCRSGrade.Items.Add(repSrRank)
            coCRRSGrade.Items.Add(repSrRank)
        Next

        Dim traitPerformance As String
        coCLeadTraitGd.Items.Clear()
        coCTacTraitGd.Items.Clear()
        coCProfTraitGd.Items.Clear()
        coCMisTraitGd.Items.Clear()
        coCMilTraitGd.Items.Clear()
        coCEOTraitGd.Items.Clear()
        coCTeamTraitGd.Items.Clear()
        ' All seven trait combos receive the same list in the same order, so a given index means
        ' the same value in each; CbCNOB_Click relies on this when it sets index 0 on all of them.
        For Each traitPerformance In LoadTraitPerformance(conn)
            coCLeadTraitGd.Items.Add(traitPerformance)
            coCTacTraitGd.Items.Add(traitPerformance)
            coCProfTraitGd.Items.Add(traitPerformance)
            coCMisTraitGd.Items.Add(traitPerformance)
            coCMilTraitGd.Items.Add(traitPerformance)
            coCEOTraitGd.Items.Add(traitPerformance)
            coCTeamTraitGd.Items.Add(traitPerformance)
        Next

        Dim traitBlockArray As TraitBlockClass
        For Each traitBlockArray In LoadTraitBlocks("Chief", conn)
            ProceduresModule.traitBlockArray.Add(traitBlockArray)
        Next

        ' Copies the block number, title and description of entries 0 to 6, in load order, into
        ' the seven numbered groups of text boxes.
        If ProceduresModule.traitBlockArray.Count > 0 Then
            tbCTraitBlockNum1.Text = ProceduresModule.traitBlockArray(0).BlockNum
            tbCTraitBlockTitle1.Text = ProceduresModule.traitBlockArray(0).BlockTitle
            tbCTraitBlockDn1.Text = ProceduresModule.traitBlockArray(0).BlockDn

            tbCTraitBlockNum2.Text = ProceduresModule.traitBlockArray(1).BlockNum
            tbCTraitBlockTitle2.Text = ProceduresModule.traitBlockArray(1).BlockTitle
            tbCTraitBlockDn2.Text = ProceduresModule.traitBlockArray(1).BlockDn

            tbCTraitBlockNum3.Text = ProceduresModule.traitBlockArray(2).BlockNum
            tbCTraitBlockTitle3.Text = ProceduresModule.traitBlockArray(2).BlockTitle
            tbCTraitBlockDn3.Text = ProceduresModule.traitBlockArray(2).BlockDn

            tbCTraitBlockNum4.Text = ProceduresModule.traitBlockArray(3).BlockNum
            tbCTraitBlockTitle4.Text = ProceduresModule.traitBlockArray(3).BlockTitle
            tbCTraitBlockDn4.Text = ProceduresModule.traitBlockArray(3).BlockDn

            tbCTraitBlockNum5.Text = ProceduresModule.traitBlockArray(4).BlockNum
            tbCTraitBlockTitle5.Text = ProceduresModule.traitBlockArray(4).BlockTitle
            tbCTraitBlockDn5.Text = ProceduresModule.traitBlockArray(4).BlockDn

            tbCTraitBlockNum6.Text = ProceduresModule.traitBlockArray(5).BlockNum
            tbCTraitBlockTitle6.Text = ProceduresModule.traitBlockArray(5).BlockTitle
            tbCTraitBlockDn6.Text = ProceduresModule.traitBlockArray(5).BlockDn

            tbCTraitBlockNum7.Text = ProceduresModule.traitBlockArray(6).BlockNum
            tbCTraitBlockTitle7.Text = ProceduresModule.traitBlockArray(6).BlockTitle
            tbCTraitBlockDn7.Text = ProceduresModule.traitBlockArray(6).BlockDn
        End If

        Dim performBlockArray As PerformBlockClass
        For Each performBlockArray In LoadPerformanceGrades("Chief", conn)
            ProceduresModule.performBlockArray.Add(performBlockArray)
        Next

        Dim promotionRecomArray As PromRecomClass

        ' Cleared before reloading so the reversed listing below reflects only this load.
        ProceduresModule.promRecomArray.Clear()

        For Each promotionRecomArray In LoadPromotionRecommendation(conn)
            ProceduresModule.promRecomArray.Add(promotionRecomArray)
        Next

        Dim x As Integer
        coCIndPromRecom.Items.Clear()
        ' Walks from the last index down to 0, so the combo lists descriptions in reverse load
        ' order; with loaded entries A, B, C it shows C, B, A.
        For x = ProceduresModule.promRecomArray.Count - 1 To 0 Step -1
            coCIndPromRecom.Items.Add(ProceduresModule.promRecomArray.Item(x).PromotionDn)
        Next

        coCRSState.Items.Clear()
        For Each state As String In LoadRSState(conn)
            coCRSState.Items.Add(state)
        Next

        ' The warfare device list is replaced as a whole rather than appended to, and the
        ' connection is closed only after every loader has used it.
        ProceduresModule.WfDevicesArray = LoadWarfareDevices(conn)
        conn.Close()

        'Last Counseling Drop down options
        coCDateCounseled.Items.Clear()
        ' The counseling date combo gets two fixed text options rather than rows from the
        ' database.
        coCDateCounseled.Items.Add("NOT REQ")
        coCDateCounseled.Items.Add("NOT PERF")
    End Sub
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        ' The user is only prompted when a handler has set DataHasChanged. Yes inserts when
        ' ScreenAction is "Create" and updates otherwise, then clears the flag; No leaves without
        ' saving.
        If DataHasChanged = True Then
            If MsgBox("Data has changed. Do you want to save before you exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "BELREBEX") = MsgBoxResult.Yes Then
                If My.Settings.ScreenAction = "Create" Then
                    ChiefControllerModule.InsertChief()
                Else
                    ChiefControllerModule.UpdateChief()
                End If
                DataHasChanged = False
            End If
        End If
        ' ScreenAction goes back to "Default" whatever the user answered.
        My.Settings.ScreenAction = "Default"

        Visible = False
        ' The main form's report list is refreshed for the folder number in tbFolderSelection
        ' before it is shown again; CInt throws if that text is not numeric.
        MainControllerModule.PopulateReports(CInt(NF_Main.tbFolderSelection.Text), NF_Main.ListView1)
        NF_Main.Visible = True
        Close()
    End Sub

    'Validation procedures go here
    'Name Procedures
    Private Sub TbCLastName_TextChanged(sender As Object, e As EventArgs) Handles tbCLastName.TextChanged
        ' Every TextChanged handler sets this flag, including when a Leave handler rewrites the
        ' text, so normalising a field also marks the form as changed.
        DataHasChanged = True
    End Sub
    Private Sub TbCLastName_Leave(sender As Object, e As EventArgs) Handles tbCLastName.Leave
        ' A blank last name wipes first name, middle initial, suffix and full name, so no name
        ' part is kept without a last name.
        If Len(Trim(tbCLastName.Text)) = 0 Then
            tbCFirstName.Text = ""
            tbCMI.Text = ""
            tbCSuffix.Text = ""
            tbCFullName.Text = ""
        Else
            tbCLastName.Text = UCase(Trim(tbCLastName.Text))
            Dim strFullName As String
            strFullName = CombineNameFields(tbCFirstName.Text, tbCMI.Text, tbCLastName.Text, tbCSuffix.Text)
            ' The parts are joined by CombineNameFields, cut to their first 27 characters with
            ' Mid, and then upper-cased.
            tbCFullName.Text = UCase(Mid(strFullName, 1, 27))
        End If
    End Sub
    Private Sub TbCFirstName_TextChanged(sender As Object, e As EventArgs) Handles tbCFirstName.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCFirstName_Leave(sender As Object, e As EventArgs) Handles tbCFirstName.Leave
        ' This tests the last name, not the first name, so leaving the first name while the last
        ' name is blank clears what was just typed.
        If Len(Trim(tbCLastName.Text)) = 0 Then
            tbCFirstName.Text = ""
            tbCMI.Text = ""
            tbCSuffix.Text = ""
            tbCFullName.Text = ""
        Else
            tbCFirstName.Text = UCase(Trim(tbCFirstName.Text))
            Dim strFullName As String
            strFullName = CombineNameFields(tbCFirstName.Text, tbCMI.Text, tbCLastName.Text, tbCSuffix.Text)
            tbCFullName.Text = UCase(Mid(strFullName, 1, 27))
        End If
    End Sub
    Private Sub TbCMI_TextChanged(sender As Object, e As EventArgs) Handles tbCMI.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCMI_Leave(sender As Object, e As EventArgs) Handles tbCMI.Leave
        If Len(Trim(tbCLastName.Text)) = 0 Then
            tbCFirstName.Text = ""
            tbCMI.Text = ""
            tbCSuffix.Text = ""
            tbCFullName.Text = ""
        Else
            tbCMI.Text = UCase(Trim(tbCMI.Text))
            ' Rules by trimmed length: 0 becomes "NMN" when a name is present; 1 is kept; 3 is
            ' kept only if it is "NMN" and otherwise cut to its first letter; any other length is
            ' cut to its first letter. For example "JOHN" becomes "J", "ABC" becomes "A", and
            ' "NMN" stays.
            Select Case Len(tbCMI.Text)
                Case 0
                    If tbCFirstName.Text IsNot "" OrElse tbCLastName.Text IsNot "" Then
                        tbCMI.Text = "NMN"
                    End If
                Case 1
                    ' Do Nothing
                Case 3
                    If tbCMI.Text <> "NMN" Then
                        tbCMI.Text = Mid(tbCMI.Text, 1, 1)
                    Else
                        If tbCFirstName.Text = "" AndAlso tbCLastName.Text = "" Then
                            tbCMI.Text = ""
                        End If
                    End If
                Case Else
                    tbCMI.Text = Mid(tbCMI.Text, 1, 1)
            End Select

            Dim strFullName As String
            strFullName = CombineNameFields(tbCFirstName.Text, tbCMI.Text, tbCLastName.Text, tbCSuffix.Text)
            tbCFullName.Text = UCase(Mid(strFullName, 1, 27))
        End If
    End Sub
    Private Sub TbCSuffix_TextChanged(sender As Object, e As EventArgs) Handles tbCSuffix.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCSuffix_Leave(sender As Object, e As EventArgs) Handles tbCSuffix.Leave
        If Len(Trim(tbCLastName.Text)) = 0 Then
            tbCFirstName.Text = ""
            tbCMI.Text = ""
            tbCSuffix.Text = ""
            tbCFullName.Text = ""
        Else
            ' The suffix has no length limit of its own; only the 27-character cut of the full
            ' name bounds it.
            tbCSuffix.Text = UCase(Trim(tbCSuffix.Text))
            Dim strFullName As String
            strFullName = CombineNameFields(tbCFirstName.Text, tbCMI.Text, tbCLastName.Text, tbCSuffix.Text)
            tbCFullName.Text = UCase(Mid(strFullName, 1, 27))
        End If
    End Sub

    'Validate Rank/Rating
    Private Sub CoCRate_Leave(sender As Object, e As EventArgs) Handles coCRate.Leave
        ' Non-empty text is upper-cased, mirrored into tbCRate and searched for in the module
        ' rankRateArray. No match, or a match with no Grade, shows an error and returns focus, so
        ' typed text must equal a loaded RankRate after upper-casing.
        If Len(coCRate.Text) > 0 Then
            coCRate.Text = coCRate.Text.ToUpper
            tbCRate.Text = coCRate.Text
            Dim memberRankRate As New RankRateClass
            memberRankRate = ProceduresModule.rankRateArray.Find(Function(s) s.RankRate = coCRate.Text)
            If memberRankRate Is Nothing OrElse memberRankRate.Grade Is Nothing Then
                MsgBox("Invalid Chief's Rank/Rating, please correct", MsgBoxStyle.Critical, "BELREBEX Error")
                coCRate.Focus()
            End If
        Else
            ' An empty combo also clears the mirrored rate box.
            tbCRate.Text = Nothing
        End If
    End Sub
    Private Sub CoCRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCRate.SelectedIndexChanged
        DataHasChanged = True

        ' A non-blank selection copies its Grade into tbCMbrGrade and recomputes the summary "rank
        ' of" value from that grade and tbCParent through ChiefSummaryRankingofBlock42.
        If CStr(coCRate.SelectedItem) IsNot Nothing AndAlso coCRate.SelectedItem.ToString <> "" Then
            Dim selectedRate As String = coCRate.SelectedItem.ToString
            Dim memberRankRate As New RankRateClass
            ' The selected item was added from rankRateArray in FillComboBoxesChief, so a matching
            ' entry is expected while the combo and the list stay in step.
            memberRankRate = ProceduresModule.rankRateArray.Find(Function(s) s.RankRate = selectedRate)
            tbCMbrGrade.Text = memberRankRate.Grade
            If tbCParent.Text IsNot Nothing Then
                tbCSummaryRankOf.Text = CStr(ChiefSummaryRankingofBlock42(tbCMbrGrade.Text, tbCParent.Text))
            End If
        Else
            tbCMbrGrade.Text = Nothing
            tbCRate.Text = Nothing
        End If
    End Sub

    Private Sub TbCDesig1_Leave(sender As Object, e As EventArgs) Handles tbCDesig1.Leave
        ' The designator is trimmed, upper-cased and copied into tbCDesig2.
        tbCDesig1.Text = UCase(Trim(tbCDesig1.Text))
        tbCDesig2.Text = tbCDesig1.Text
    End Sub
    Private Sub TbCDesig1_TextChanged(sender As Object, e As EventArgs) Handles tbCDesig1.TextChanged
        DataHasChanged = True
    End Sub

    'Validate SSN
    Private Sub MbCSocSecNm_Leave(sender As Object, e As EventArgs) Handles mbCSocSecNm.Leave
        ' The masked SSN text is copied as shown into the plain text box when focus leaves.
        tbCSocSecNm.Text = mbCSocSecNm.Text
    End Sub
    Private Sub MbCSocSecNm_TextChanged(sender As Object, e As EventArgs) Handles mbCSocSecNm.TextChanged
        DataHasChanged = True
    End Sub

    'Duty Status cannot be more than one option
    Private Sub CbCActive_Click(sender As Object, e As EventArgs) Handles cbCActive.Click
        ' Duty status boxes act like radio buttons: clicking one clears the other three. The
        ' ToDate is computed only when this status and Periodic are both checked.
        DataHasChanged = True
        cbCTAR.Checked = False
        cbCInactive.Checked = False
        cbCATADSW.Checked = False

        If cbCActive.Checked = True AndAlso cbCPeriodic.Checked = True Then
            Dim toDate As String
            ' PopulateToDate gets the rate and the duty status states; a blank result sends focus
            ' to the rate combo so a rate can be chosen.
            toDate = PopulateToDate(coCRate.Text, cbCActive.CheckState, cbCInactive.CheckState, cbCATADSW.CheckState, cbCATADSW.CheckState)
            If Len(toDate.Trim) > 0 Then
                ' CDate parses the returned string, and the date picker is made visible only after
                ' its value is set.
                dteCToDate.Value = CDate(toDate)
                dteCToDate.Visible = True
            Else
                coCRate.Focus()
            End If
        Else
            Exit Sub
        End If
    End Sub
    Private Sub CbCATADSW_Click(sender As Object, e As EventArgs) Handles cbCATADSW.Click
        ' Follows the same exclusion and ToDate rule as the Active handler.
        DataHasChanged = True
        cbCActive.Checked = False
        cbCTAR.Checked = False
        cbCInactive.Checked = False

        If cbCATADSW.Checked = True AndAlso cbCPeriodic.Checked = True Then
            Dim toDate As String
            toDate = PopulateToDate(coCRate.Text, cbCActive.CheckState, cbCInactive.CheckState, cbCTAR.CheckState, cbCATADSW.CheckState)
            If Len(toDate.Trim) > 0 Then
                dteCToDate.Value = CDate(toDate)
                dteCToDate.Visible = True
            Else
                coCRate.Focus()
            End If
        Else
            Exit Sub
        End If
    End Sub
    Private Sub CbCInactive_Click(sender As Object, e As EventArgs) Handles cbCInactive.Click
        DataHasChanged = True
        cbCActive.Checked = False
        cbCTAR.Checked = False
        cbCATADSW.Checked = False

        If cbCInactive.Checked = True AndAlso cbCPeriodic.Checked = True Then
            Dim toDate As String
            toDate = PopulateToDate(coCRate.Text, cbCActive.CheckState, cbCInactive.CheckState, cbCATADSW.CheckState, cbCATADSW.CheckState)
            If Len(toDate.Trim) > 0 Then
                dteCToDate.Value = CDate(toDate)
                dteCToDate.Visible = True
            Else
                coCRate.Focus()
            End If
        Else
            Exit Sub
        End If
    End Sub
    Private Sub CbCTAR_Click(sender As Object, e As EventArgs) Handles cbCTAR.Click
        DataHasChanged = True
        cbCActive.Checked = False
        cbCInactive.Checked = False
        cbCATADSW.Checked = False

        If cbCTAR.Checked = True AndAlso cbCPeriodic.Checked = True Then
            Dim toDate As String
            toDate = PopulateToDate(coCRate.Text, cbCActive.CheckState, cbCInactive.CheckState, cbCTAR.CheckState, cbCATADSW.CheckState)
            If Len(toDate.Trim) > 0 Then
                dteCToDate.Value = CDate(toDate)
                dteCToDate.Visible = True
            Else
                coCRate.Focus()
            End If
        Else
            Exit Sub
        End If
    End Sub

    'UIC Validation
    Private Sub TbCUIC_Leave(sender As Object, e As EventArgs) Handles tbCUIC.Leave
        ' Empty text stays empty; anything else is trimmed and upper-cased before the checks.
        tbCUIC.Text = If(tbCUIC.Text IsNot "", UCase(Trim(tbCUIC.Text)), "")

        If Trim(tbCUIC.Text) IsNot Nothing AndAlso Len(Trim(tbCUIC.Text)) > 0 Then
            ' Checks run in order: length 5, then four leading digits, then a last character that
            ' is a digit or capital letter, then the full pattern. "1234A" passes, "123AB" fails
            ' the digit check and "1234-" fails the fifth-character check. Failures only show a
            ' message; focus and text are left as they are.
            If Len(tbCUIC.Text) <> 5 Then
                MsgBox("UIC Must be 5 characters long ", MsgBoxStyle.Critical, "BELREBEX Error")
            ElseIf Regex.IsMatch(Trim(tbCUIC.Text), "^[0-9]{4}", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                If Not Regex.IsMatch(Trim(tbCUIC.Text), "[0-9A-Z]$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                    MsgBox("5th character of UIC must be alphanumeric", MsgBoxStyle.Critical, "BELREBEX Error")
                ElseIf Not Regex.IsMatch(Trim(tbCUIC.Text), "^[0-9]{4}[0-9A-Z]$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                    MsgBox("UIC is invald", MsgBoxStyle.Critical, "BELREBEX Error")
                End If
            Else
                MsgBox("First 4 characters of UIC must be numeric", MsgBoxStyle.Critical, "BELREBEX Error")
            End If
        Else
            ' A blank UIC only warns and does not keep focus in the field.
            MsgBox("UIC is Required", MsgBoxStyle.Critical, "BELREBEX Error")
        End If
    End Sub
    Private Sub TbCUIC_TextChanged(sender As Object, e As EventArgs) Handles tbCUIC.TextChanged
        DataHasChanged = True
    End Sub

    'Ship/Station validation
    Private Sub TbCShipStation_Leave(sender As Object, e As EventArgs) Handles tbCShipStation.Leave
        tbCShipStation.Text = UCase(Trim(tbCShipStation.Text))
    End Sub
    Private Sub TbCShipStation_TextChanged(sender As Object, e As EventArgs) Handles tbCShipStation.TextChanged
        DataHasChanged = True
    End Sub

    'Type of Report Validations
    Private Sub CbCPeriodic_Click(sender As Object, e As EventArgs) Handles cbCPeriodic.Click
        DataHasChanged = True

        ' Periodic and Special exclude each other, so checking Periodic clears Special.
        cbCSpecial.Checked = False

        If cbCPeriodic.Checked = True Then
            ' A ToDate needs one duty status; with none checked, the user is told Blocks 2 and 5
            ' are required and nothing else changes.
            If cbCActive.Checked = True OrElse cbCInactive.Checked = True OrElse cbCTAR.Checked = True OrElse cbCATADSW.Checked = True Then
                Dim toDate As String
                toDate = PopulateToDate(coCRate.Text, cbCActive.CheckState, cbCInactive.CheckState, cbCTAR.CheckState, cbCATADSW.CheckState)
                If toDate IsNot Nothing AndAlso Len(toDate.Trim) > 0 Then
                    ' Only this path sets the picker's "yyMMMdd" custom format (two-digit year,
                    ' abbreviated month, day) before assigning the date.
                    dteCToDate.CustomFormat = "yyMMMdd"
                    dteCToDate.Value = CDate(toDate)
                    dteCToDate.Visible = True
                Else
                    coCRate.Focus()
                End If
            Else
                MsgBox("Blocks 2 and 5 are required to determine the ToDate of the Periodic Report ", MsgBoxStyle.Critical, "BELREBEX Error")
            End If
        Else
            Exit Sub
        End If
    End Sub
    Private Sub CbCDetInd_Click(sender As Object, e As EventArgs) Handles cbCDetInd.Click
        CbCSpeicalChecked()
    End Sub
    Private Sub CbCFrocking_Click(sender As Object, e As EventArgs) Handles cbCFrocking.Click
        CbCSpeicalChecked()
    End Sub
    ''' <summary>
    ''' DetInd and Frocking both clear Special, and Special clears Periodic, DetInd and Frocking, so
    ''' Special never stays checked alongside any of them.
    ''' </summary>
    Private Sub CbCSpeicalChecked()
        DataHasChanged = True
        cbCSpecial.Checked = False
    End Sub
    Private Sub CbCSpecial_Click(sender As Object, e As EventArgs) Handles cbCSpecial.Click
        DataHasChanged = True
        cbCPeriodic.Checked = False
        cbCDetInd.Checked = False
        cbCFrocking.Checked = False
    End Sub

    'NOB Validation
    Private Sub CbCNOB_Click(sender As Object, e As EventArgs) Handles cbCNOB.Click
        DataHasChanged = True
        ' Click has already toggled Checked, so this branch runs when NOB was just checked. After
        ' confirmation it puts every trait combo on its first item, sets the recommendation to
        ' "NOB", zeroes the trait and summary fields, blanks the rankings and averages, and
        ' recalculates.
        If cbCNOB.Checked = True Then
            Dim n As Integer = MsgBox("By marking Blk 16/Blk 42 (NOB), will force Blks 33-39 (all traits) to be marked NOB and Blk 46 (First Recommendation), and Blk 47 (Second Recommendation) to be blanked. Is this ok?", _
                        MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, "Block 16 - NOB")

            If n = MsgBoxResult.Ok Then
                coCBilletSubcat.SelectedItem = "NA"
                coCLEADTraitGd.SelectedIndex = 0
                coCTACTraitGd.SelectedIndex = 0
                coCPROFTraitGd.SelectedIndex = 0
                coCMISTraitGd.SelectedIndex = 0
                coCEOTraitGd.SelectedIndex = 0
                coCTEAMTraitGd.SelectedIndex = 0
                coCMILTraitGd.SelectedIndex = 0
                coCIndPromRecom.SelectedItem = "NOB"
                cbCProf.Text = 0.0
                cbCEO.Text = 0.0
                cbCMil.Text = 0.0
                cbCTeam.Text = 0.0
                cbCMis.Text = 0.0
                cbCLead.Text = 0.0
                cbCTac.Text = 0.0
                tbCRecommendA.Text = ""
                tbCRecommendB.Text = ""
                tbCSummarySP.Text = "0"
                tbCSummaryProg.Text = "0"
                tbCSummaryProm.Text = "0"
                tbCSummaryMP.Text = "0"
                tbCSummaryEP.Text = "0"
                mbCSummaryRank.Text = ""
                tbCSummaryRankOf.Text = ""
                mbCIndTraitAvg.Text = ""
                tbCSumGrpAvg.Text = ""
                ' 0.ToString("f") gives zero with two decimals in the current culture, such as
                ' 0.00.
                mbCRSCA.Text = 0.ToString("f")

                'Validate everything again
                CalcChiefIndTrait()
            Else
                ' Cancel reverts the click by unchecking NOB.
                cbCNOB.Checked = False
                cbCNOB.Focus()
            End If
        Else
            ' Unchecking also asks first. OK clears every trait and recommendation selection to
            ' -1, empties the trait boxes and averages and resets RSCA to zero; the summary counts
            ' and recommendation text set when NOB was checked are left unchanged.
            Dim n As Integer = MsgBox("Unmarking Blk 16/Blk 41 (NOB), will force Blks 33-39 (all traits) to be unmarked, and  Member Trait Average and Summary Group Average to be blanked. Is this ok?", _
                MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, "Block 16 - NOB")

            If n = MsgBoxResult.Ok Then
                coCLEADTraitGd.SelectedIndex = -1
                coCTACTraitGd.SelectedIndex = -1
                coCPROFTraitGd.SelectedIndex = -1
                coCMISTraitGd.SelectedIndex = -1
                coCEOTraitGd.SelectedIndex = -1
                coCTEAMTraitGd.SelectedIndex = -1
                coCMILTraitGd.SelectedIndex = -1
                coCIndPromRecom.SelectedIndex = -1
                cbCProf.Text = ""
                cbCEO.Text = ""
                cbCMil.Text = ""
                cbCTeam.Text = ""
                cbCMis.Text = ""
                cbCLead.Text = ""
                cbCTac.Text = ""

                mbCIndTraitAvg.Text = ""
                tbCSumGrpAvg.Text = ""
                mbCRSCA.Text = 0.ToString("f")

                cbCNOB.Checked = False
                cbCNOB.Focus()
            Else
                ' Cancel re-checks NOB, undoing the click.
                cbCNOB.Checked = True
            End If
        End If
    End Sub

    'Concurrent Validation
    Private Sub CbCConcurrent_Click(sender As Object, e As EventArgs) Handles cbCConcurrent.Click
        DataHasChanged = True
        ' Concurrent and Ops Cdr exclude each other; each click clears the other box.
        cbCOpsCdr.Checked = False
    End Sub
    'Ops Cdr Validation
    Private Sub CbCOpsCdr_Click(sender As Object, e As EventArgs) Handles cbCOpsCdr.Click
        DataHasChanged = True
        cbCConcurrent.Checked = False
    End Sub
    Private Sub TbCPhysicalReadiness2_Leave(sender As Object, e As EventArgs) Handles coCPhysicalReadiness2.Leave
        ' Physical readiness text is trimmed and upper-cased whether it was picked from the list
        ' or typed.
        coCPhysicalReadiness2.Text = UCase(Trim(coCPhysicalReadiness2.Text))
    End Sub
    Private Sub TbCPhysicalReadiness2_TextChanged(sender As Object, e As EventArgs) Handles coCPhysicalReadiness2.TextChanged
        DataHasChanged = True
    End Sub

    'Reporting Senior Name Procedures
    Private Sub TbCRSFI_TextChanged(sender As Object, e As EventArgs) Handles tbCRSFI.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCRSFI_Leave(sender As Object, e As EventArgs) Handles tbCRSFI.Leave
        ' A blank reporting senior last name clears both initials and the combined name. Otherwise
        ' the first initial is cut to one character, and the name is built without a suffix and
        ' cut to its first 18 characters.
        If Len(Trim(tbCRSLastName.Text)) = 0 Then
            tbCRSFI.Text = ""
            tbCRSMI.Text = ""
            tbCReportingSenior.Text = ""
        Else
            tbCRSFI.Text = UCase(Trim(tbCRSFI.Text))
            If Len(tbCRSFI.Text) > 1 Then
                tbCRSFI.Text = Mid(Trim(tbCRSFI.Text), 1, 1)
            End If
            Dim strRSFullName As String
            strRSFullName = CombineNameFields(tbCRSFI.Text, tbCRSMI.Text, tbCRSLastName.Text, Nothing)
            tbCReportingSenior.Text = UCase(Mid(strRSFullName, 1, 18))
        End If
    End Sub

    Private Sub TbCRSMI_TextChanged(sender As Object, e As EventArgs) Handles tbCRSMI.TextChanged
        DataHasChanged = True
    End Sub

End Class
