' Backs the fitness report editing form: loading, default choices and per-field input handling. On
' load, the form fills its pick lists from an OleDb database and the fixed option lists, runs the
' shared calculation routines, and then uses My.Settings.ScreenAction to choose its data source.
' "Load" reads the report whose ID is in NF_Main, and "Create" builds from the selected folder's
' template and copies the promotion summary counts from NF_Main. Field handlers set the shared
' DataHasChanged flag, upper-case and trim text on Leave, copy some fields into their second-block
' copies, and make groups of check boxes exclude one another. Closing uses that flag and
' ScreenAction to choose insert or update, then refreshes and shows NF_Main.
Imports System.Data.OleDb

Partial Public Class NF_FitRep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The class style is assigned outright, not OR-ed in, so it replaces whatever styles the base
    ''' form supplied. &amp;H208 combines the Win32 flags CS_NOCLOSE (&amp;H200), which disables
    ''' Close on the window menu, and CS_DBLCLKS (&amp;H8).
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim myFormCreateParams As CreateParams = MyBase.CreateParams
            myFormCreateParams.ClassStyle = &H208
            Return myFormCreateParams
        End Get
    End Property

    ''' <summary>
    ''' Activated fires each time the form regains activation, not just on first show, so the caret
    ''' goes back to the first name box whenever the user switches back.
    ''' </summary>
    Private Sub NF_FitRep_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        tbFName1.Focus()
    End Sub

    ''' <summary>
    ''' The combo boxes are filled before any report data is loaded, so stored values can be matched
    ''' against their items. The calculation routines run before either loading branch.
    ''' </summary>
    Private Sub NF_FitRep_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Me.WindowState = FormWindowState.Maximized

        FillComboBoxesFitrep()

        CalculationFunctions.CalcFitRepFolderTraits()

        CalculationFunctions.CalcPromSummary()

        If My.Settings.ScreenAction = "Load" Then
            ' Loading sets field text, which fires the TextChanged handlers that set
            ' DataHasChanged, so the flag is cleared afterwards. Without that, closing an unedited
            ' report would prompt to save.
            LoadFitRepForm(NF_Main.tbRptId.Text)
            DataHasChanged = False
        ElseIf My.Settings.ScreenAction = "Create" Then
            LoadFitRepFromTemplate(NF_Main.tbFolderSelection.Text)
            tbFSummarySP.Text = NF_Main.tbPromSP.Text
            tbFSummaryProg.Text = NF_Main.tbPromPG.Text
            tbFSummaryProm.Text = NF_Main.tbPromPM.Text
            tbFSummaryMP.Text = NF_Main.tbPromMP.Text
            tbFSummaryEP.Text = NF_Main.tbPromEP.Text
        End If

        ' The trait average is computed after either branch, so it reflects loaded or template
        ' values. When NOB is checked, the group average box shows the literal "NOB" instead.
        tbFIndTraitAvg.Text = CalculationFunctions.CalcFitRepIndTrait()
        If cbFNOB.Checked Then
            tbFSumGrpAvg.Text = "NOB"
        End If

        ' A zero result from CheckAutoSummary leaves the menu item unchecked, and any other value
        ' checks it.
        AutoSummaryToolStripMenuItem.CheckState = If(SummaryControllerModule.CheckAutoSummary() = 0, CheckState.Unchecked, CheckState.Checked)

        ' If loading left the pitch combo empty, it falls back to its first fixed item, "10
        ' POINT".
        If coFCommentsPitch.Text.Length = 0 Then coFCommentsPitch.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Connects through the connection string that IdentifySettings builds. If the open fails, a
    ''' message is shown and the three database-backed combos and WfDevicesArray are left untouched,
    ''' but the fixed counseling and pitch lists below are still filled.
    ''' </summary>
    Private Sub FillComboBoxesFitrep()

        Dim connection As System.Data.OleDb.OleDbConnection
        Dim conString As OleDb.OleDbConnectionStringBuilder
        conString = IdentifySettings.AddDataSourceDBPathDte

        IdentifySettings.AddDBProvider(conString)

        connection = New System.Data.OleDb.OleDbConnection(conString.ConnectionString)

        Try
            connection.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error filling Chief Combo Boxes")
            connection.Close()
            connection.Dispose()
            dbType = Nothing
        End Try

        ' Checking State rather than relying on the Try block is what skips every database read
        ' after a failed open.
        If connection.State = System.Data.ConnectionState.Open Then
            'Filling Promotion Status Combobox
            coFPromotionStatus.Items.Clear()
            coFPromotionStatus.Items.Clear()
            For Each strstatus As String In LoadPromotionStatus(connection)
                coFPromotionStatus.Items.Add(strstatus)
            Next

            'Filling Billet Sub-Category Combobox
            coFBilletSubcat.Items.Clear()
            For Each subcat As String In LoadBilletSubCat("FitRep", connection)
                ' "SCREENED" is filtered out of the subcategory list for this report type, even
                ' when LoadBilletSubCat returns it.
                If subcat = "SCREENED" Then Continue For
                coFBilletSubcat.Items.Add(subcat)
            Next

            'Filling Reporting Senior State Combobox
            coFRSState.Items.Clear()
            For Each state As String In LoadRSState(connection)
                coFRSState.Items.Add(state)
            Next

            'Filling Warfare Device Array
            WfDevicesArray = LoadWarfareDevices(connection)

            ' The connection is closed here only on the success path; the Catch block above closes
            ' it when the open fails.
            connection.Close()
        End If

        'Fill Counseling Options 
        coFDateCounseled.Items.Clear()
        coFDateCounseled.Items.Add("NOT REQ")
        coFDateCounseled.Items.Add("NOT PERF")

        'Fill Comments/Pitch Combobox
        coFCommentsPitch.Items.Clear()
        coFCommentsPitch.Items.Add("10 POINT")
        coFCommentsPitch.Items.Add("12 POINT")
        ' Selecting index 0 gives the pitch a default before any report values are applied.
        coFCommentsPitch.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Saves only when something changed and the user answers Yes: "Create" inserts a new record,
    ''' anything else updates. ScreenAction is then reset to "Default" so the next opening of the
    ''' form does not repeat the load or create. NF_Main's report list is refilled for the current
    ''' folder before NF_Main is shown. CInt requires tbFolderSelection to hold an integer string.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click

        If DataHasChanged AndAlso MsgBox("Data has changed. Do you want to save before you exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "BELREBEX") = MsgBoxResult.Yes Then
            If My.Settings.ScreenAction = "Create" Then
                InsertFitRep()
            Else
                UpdateFitRep()
            End If
            DataHasChanged = False
        End If

        My.Settings.ScreenAction = "Default"

        Me.Visible = False
        PopulateReports(CInt(NF_Main.tbFolderSelection.Text), NF_Main.ListView1)
        NF_Main.Visible = True
        Close()

    End Sub

    ''' <summary>
    ''' Empty input is left alone. Otherwise the trimmed, upper-cased name is mirrored into
    ''' tbFName2, so the second block always echoes the first.
    ''' </summary>
    Private Sub TbFName1_Leave(sender As Object, e As EventArgs) Handles tbFName1.Leave

        If tbFName1.Text.Length > 0 Then
            tbFName1.Text = tbFName1.Text.Trim.ToUpper
            tbFName2.Text = tbFName1.Text
        End If

    End Sub

    Private Sub TbFName1_TextChanged(sender As Object, e As EventArgs) Handles tbFName1.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFRate1_Leave(sender As Object, e As EventArgs) Handles tbFRate1.Leave

        If tbFRate1.Text.Length > 0 Then
            tbFRate1.Text = tbFRate1.Text.Trim.ToUpper
            ' The copy into tbFRate2 happens before validation, so a rejected grade still appears
            ' in the second block until corrected.
            tbFRate2.Text = tbFRate1.Text
            ' Only an exact match after trimming and upper-casing is accepted. For example, "
            ' ltjg" becomes "LTJG" and passes, while "LT JG" fails, shows the error and puts focus
            ' back in the box.
            Select Case tbFRate1.Text
                Case "ENS", "LTJG", "LT", "LCDR", "CDR", "CAPT", "RDML", "RADM", "VADM", "WO1", "CWO2", "CWO3", "CWO4", "CWO5"
                Case Else
                    MsgBox("Invalid Officer Rank, please correct", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "BELREBEX Error")
                    tbFRate1.Focus()
            End Select
        End If

    End Sub

    Private Sub TbFRate1_TextChanged(sender As Object, e As EventArgs) Handles tbFRate1.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' Unlike the name and rate handlers, this one runs even on empty text, which simply mirrors an
    ''' empty string.
    ''' </summary>
    Private Sub TbFDesig1_Leave(sender As Object, e As EventArgs) Handles tbFDesig1.Leave
        tbFDesig1.Text = tbFDesig1.Text.Trim.ToUpper
        tbFDesig2.Text = tbFDesig1.Text
    End Sub

    Private Sub TbFDesig1_TextChanged(sender As Object, e As EventArgs) Handles tbFDesig1.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' The SSN is mirrored exactly as typed, without trimming or upper-casing.
    ''' </summary>
    Private Sub TbFSSN1_Leave(sender As Object, e As EventArgs) Handles tbFSSN1.Leave
        tbFSSN2.Text = tbFSSN1.Text
    End Sub

    Private Sub TbFSSN1_TextChanged(sender As Object, e As EventArgs) Handles tbFSSN1.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' Active, Inactive, TAR and ATADSW behave as one radio group because each click unchecks the
    ''' other three. The Click event fires after the box has toggled, so Checked is already the new
    ''' state. The To date is computed only when Periodic is also checked. An empty result from
    ''' PopulateToDate sends the user back to the rate box, and any other result is parsed with
    ''' CDate and shown.
    ''' </summary>
    Private Sub CbFActive_Click(sender As Object, e As EventArgs) Handles cbFActive.Click

        DataHasChanged = True
        cbFTAR.Checked = False
        cbFInactive.Checked = False
        cbFATADSW.Checked = False
        If cbFActive.Checked AndAlso cbFPeriodic.Checked Then
            Dim ptds As String = PopulateToDate(tbFRate1.Text, cbFActive.CheckState, cbFInactive.CheckState, cbFTAR.CheckState, cbFATADSW.CheckState)
            If Len(ptds.Trim) > 0 Then
                dteFToDate.Value = CDate(ptds)
                dteFToDate.Visible = True
            Else
                tbFRate1.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as CbFActive_Click, with ATADSW as the box that stays checked.
    ''' </summary>
    Private Sub CbFATADSW_Click(sender As Object, e As EventArgs) Handles cbFATADSW.Click

        DataHasChanged = True
        cbFActive.Checked = False
        cbFTAR.Checked = False
        cbFInactive.Checked = False
        If cbFATADSW.Checked AndAlso cbFPeriodic.Checked Then
            Dim ptds As String = PopulateToDate(tbFRate1.Text, cbFActive.CheckState, cbFInactive.CheckState, cbFTAR.CheckState, cbFATADSW.CheckState)
            If Len(ptds.Trim) > 0 Then
                dteFToDate.Value = CDate(ptds)
                dteFToDate.Visible = True
            Else
                tbFRate1.Focus()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same pattern as CbFActive_Click, with Inactive as the box that stays checked.
    ''' </summary>
    Private Sub CbFInactive_Click(sender As Object, e As EventArgs) Handles cbFInactive.Click

        DataHasChanged = True
        cbFActive.Checked = False
        cbFTAR.Checked = False
        cbFATADSW.Checked = False
        If cbFInactive.Checked AndAlso cbFPeriodic.Checked Then
            Dim ptds As String = PopulateToDate(tbFRate1.Text, cbFActive.CheckState, cbFInactive.CheckState, cbFTAR.CheckState, cbFATADSW.CheckState)
            If Len(ptds.Trim) > 0 Then
                dteFToDate.Value = CDate(ptds)
                dteFToDate.Visible = True
            Else
                tbFRate1.Focus()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same pattern as CbFActive_Click, with TAR as the box that stays checked.
    ''' </summary>
    Private Sub CbFTAR_Click(sender As Object, e As EventArgs) Handles cbFTAR.Click

        DataHasChanged = True
        cbFActive.Checked = False
        cbFInactive.Checked = False
        cbFATADSW.Checked = False
        If cbFTAR.Checked AndAlso cbFPeriodic.Checked Then
            Dim ptds As String = PopulateToDate(tbFRate1.Text, cbFActive.CheckState, cbFInactive.CheckState, cbFTAR.CheckState, cbFATADSW.CheckState)
            If Len(ptds.Trim) > 0 Then
                dteFToDate.Value = CDate(ptds)
                dteFToDate.Visible = True
            Else
                tbFRate1.Focus()
            End If
        End If


    End Sub

    Private Sub TbFUIC_Leave(sender As Object, e As EventArgs) Handles tbFUIC.Leave
        tbFUIC.Text = tbFUIC.Text.Trim.ToUpper

    End Sub

    Private Sub TbFUIC_TextChanged(sender As Object, e As EventArgs) Handles tbFUIC.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFShipStation_Leave(sender As Object, e As EventArgs) Handles tbFShipStation.Leave
        tbFShipStation.Text = tbFShipStation.Text.Trim.ToUpper

    End Sub

    Private Sub TbFShipStation_TextChanged(sender As Object, e As EventArgs) Handles tbFShipStation.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' Periodic and Special exclude each other. Checking Periodic needs one of the four status
    ''' boxes to supply the To date. Without one, an error is shown, but Periodic stays checked.
    ''' </summary>
    Private Sub CbFPeriodic_Click(sender As Object, e As EventArgs) Handles cbFPeriodic.Click

        DataHasChanged = True
        cbFSpecial.Checked = False
        If cbFPeriodic.Checked Then
            If cbFActive.Checked OrElse cbFInactive.Checked OrElse cbFTAR.Checked OrElse cbFATADSW.Checked Then
                Dim ptds As String = PopulateToDate(tbFRate1.Text, cbFActive.CheckState, cbFInactive.CheckState, cbFTAR.CheckState, cbFATADSW.CheckState)
                ' The date picker is given the custom format before its value is set: a two-digit
                ' year, an abbreviated month name and a two-digit day.
                If ptds IsNot Nothing AndAlso Len(ptds.Trim) > 0 Then
                    dteFToDate.CustomFormat = "yyMMMdd"
                    dteFToDate.Value = CDate(ptds)
                    dteFToDate.Visible = True
                Else
                    tbFRate1.Focus()
                End If
            Else
                MsgBox("Blocks 2 and 5 are required to determine the ToDate of the Periodic Report ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "BELREBEX Error")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Detachment and frocking can be combined with each other and with Periodic, but each one
    ''' clears Special.
    ''' </summary>
    Private Sub CbFDetInd_Click(sender As Object, e As EventArgs) Handles cbFDetInd.Click

        Call TurnOffFCheckBox()

    End Sub

    Private Sub CbFFrocking_Click(sender As Object, e As EventArgs) Handles cbFFrocking.Click

        Call TurnOffFCheckBox()

    End Sub

    Private Sub TurnOffFCheckBox()
        DataHasChanged = True
        cbFSpecial.Checked = False

    End Sub

    ''' <summary>
    ''' Special clears Periodic, Detachment and Frocking together, so it is exclusive of all three.
    ''' </summary>
    Private Sub CbFSpecial_Click(sender As Object, e As EventArgs) Handles cbFSpecial.Click

        DataHasChanged = True
        cbFPeriodic.Checked = False
        cbFDetInd.Checked = False
        cbFFrocking.Checked = False

    End Sub

    ''' <summary>
    ''' Confirming NOB sets the NOB box of every trait row and clears its 1–5 grades. It also marks
    ''' the promotion recommendation NOB, blanks both recommendation texts, zeroes the five summary
    ''' counts and recomputes the trait average. Cancelling restores the box to its state before the
    ''' click.
    ''' </summary>
    Private Sub CbFNOB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cbFNOB.Click


        DataHasChanged = True
        If cbFNOB.Checked Then
            Dim markAnswer As MsgBoxResult = MsgBox("By marking Blk 16/Blk 42 (NOB), will force Blks 33-39 (all traits) to be marked NOB " &
                                                  "and Blk 40 (Screen Recommendations), and Blk 43 (Summary) to be blanked. Is this ok?", vbOKCancel + vbQuestion, "Block 16 - NOB")
            If markAnswer = MsgBoxResult.Ok Then
                cbFProfNOB.Checked = True
                cbFProf1.Checked = False
                cbFProf2.Checked = False
                cbFProf3.Checked = False
                cbFProf4.Checked = False
                cbFProf5.Checked = False


                cbFMISNOB.Checked = True
                cbFMIS1.Checked = False
                cbFMIS2.Checked = False
                cbFMIS3.Checked = False
                cbFMIS4.Checked = False
                cbFMIS5.Checked = False


                cbFEONOB.Checked = True
                cbFEO1.Checked = False
                cbFEO2.Checked = False
                cbFEO3.Checked = False
                cbFEO4.Checked = False
                cbFEO5.Checked = False


                cbFMILNOB.Checked = True
                cbFMIL1.Checked = False
                cbFMIL2.Checked = False
                cbFMIL3.Checked = False
                cbFMIL4.Checked = False
                cbFMIL5.Checked = False


                cbFTACNOB.Checked = True
                cbFTAC1.Checked = False
                cbFTAC2.Checked = False
                cbFTAC3.Checked = False
                cbFTAC4.Checked = False
                cbFTAC5.Checked = False


                cbFTeamNOB.Checked = True
                cbFTeam1.Checked = False
                cbFTeam2.Checked = False
                cbFTeam3.Checked = False
                cbFTeam4.Checked = False
                cbFTeam5.Checked = False


                cbFLeadNOB.Checked = True
                cbFLead1.Checked = False
                cbFLead2.Checked = False
                cbFLead3.Checked = False
                cbFLead4.Checked = False
                cbFLead5.Checked = False

                cbFPromRecNOB.CheckState = CheckState.Checked
                cbFPromRecSP.CheckState = CheckState.Unchecked
                cbFPromRecProg.CheckState = CheckState.Unchecked
                cbFPromRecProm.CheckState = CheckState.Unchecked
                cbFPromRecMP.CheckState = CheckState.Unchecked
                cbFPromRecEP.CheckState = CheckState.Unchecked
                tbFRecommendA.Text = ""
                tbFRecommendB.Text = ""
                tbFSummarySP.Text = "0"
                tbFSummaryProg.Text = "0"
                tbFSummaryProm.Text = "0"
                tbFSummaryMP.Text = "0"
                tbFSummaryEP.Text = "0"

                ' The recomputation runs after every trait is set to NOB, so the average reflects
                ' the NOB-only grades.
                tbFIndTraitAvg.Text = CalculationFunctions.CalcFitRepIndTrait()
            Else
                cbFNOB.Checked = False
                cbFNOB.Focus()
            End If
        Else
            ' Unmarking clears only the NOB boxes and the two averages. Trait grades and the
            ' recommendation text cleared by an earlier marking are not restored and must be
            ' re-entered.
            Dim unmarkAnswer As MsgBoxResult = MsgBox("Unmarking Blk 16/Blk 42 (NOB), will force Blks 33-39 (all traits) to be unmarked, " &
                                                  "and  Member Trait Average and Summary Group Average to be blanked. Is this ok?", vbOKCancel + vbQuestion, "Block 16 - NOB")
            If unmarkAnswer = MsgBoxResult.Ok Then
                cbFProfNOB.Checked = False
                cbFMISNOB.Checked = False
                cbFEONOB.Checked = False
                cbFMILNOB.Checked = False
                cbFTACNOB.Checked = False
                cbFTeamNOB.Checked = False
                cbFLeadNOB.Checked = False
                cbFPromRecNOB.CheckState = CheckState.Unchecked
                tbFIndTraitAvg.Text = ""
                tbFSumGrpAvg.Text = ""
                cbFNOB.Checked = False
                cbFNOB.Focus()
            Else
                cbFNOB.Checked = True
                cbFNOB.Focus()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Concurrent and OpsCdr exclude each other, but both may be left unchecked.
    ''' </summary>
    Private Sub CbFConcurrent_Click(sender As Object, e As EventArgs) Handles cbFConcurrent.Click

        DataHasChanged = True
        cbFOpsCdr.Checked = False

    End Sub

    Private Sub CbFOpsCdr_Click(sender As Object, e As EventArgs) Handles cbFOpsCdr.Click

        DataHasChanged = True
        cbFConcurrent.Checked = False

    End Sub

    Private Sub TbFPhysicalReadiness_Leave(sender As Object, e As EventArgs) Handles tbFPhysicalReadiness.Leave
        tbFPhysicalReadiness.Text = tbFPhysicalReadiness.Text.Trim.ToUpper
    End Sub

    Private Sub TbFPhysicalReadiness_TextChanged(sender As Object, e As EventArgs) Handles tbFPhysicalReadiness.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFReportingSenior_Leave(sender As Object, e As EventArgs) Handles tbFReportingSenior.Leave
        tbFReportingSenior.Text = tbFReportingSenior.Text.Trim.ToUpper
    End Sub

    Private Sub TbFReportingSenior_TextChanged(sender As Object, e As EventArgs) Handles tbFReportingSenior.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFRSGrade_Leave(sender As Object, e As EventArgs) Handles tbFRSGrade.Leave
        tbFRSGrade.Text = tbFRSGrade.Text.Trim.ToUpper
    End Sub

    Private Sub TbFRSGrade_TextChanged(sender As Object, e As EventArgs) Handles tbFRSGrade.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFRSDesig_Leave(sender As Object, e As EventArgs) Handles tbFRSDesig.Leave
        tbFRSDesig.Text = tbFRSDesig.Text.Trim.ToUpper
    End Sub

    Private Sub TbFRSDesig_TextChanged(sender As Object, e As EventArgs) Handles tbFRSDesig.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFRSTitle_Leave(sender As Object, e As EventArgs) Handles tbFRSTitle.Leave
        tbFRSTitle.Text = tbFRSTitle.Text.Trim.ToUpper
    End Sub

    Private Sub TbFRSTitle_TextChanged(sender As Object, e As EventArgs) Handles tbFRSTitle.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbFRSUIC_Leave(sender As Object, e As EventArgs) Handles tbFRSUIC.Leave
        tbFRSUIC.Text = tbFRSUIC.Text.Trim.ToUpper
    End Sub

    Private Sub TbFRSUIC_TextChanged(sender As Object, e As EventArgs) Handles tbFRSUIC.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' EM_GETLINECOUNT counts the lines the edit control displays, including wrapped ones. When
    ''' there are more than three, EM_LINEINDEX with the zero-based index 3 returns the first
    ''' character of the fourth line. For example, with five lines, everything from that index to
    ''' the end is selected and deleted, leaving three lines.
    ''' </summary>
    Private Sub TbFAchievements_Leave(sender As Object, e As EventArgs) Handles tbFAchievements.Leave

        Dim max As Integer = 3
        Dim textLen As Integer = tbFAchievements.Text.Length
        Dim ln As Long = CLng(SendMessage(tbFAchievements.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero))
        If ln > max Then
            Dim ix As Integer = CInt(SendMessage(tbFAchievements.Handle, EM_LINEINDEX, CType(max, IntPtr), IntPtr.Zero))
            If ix > 0 Then
                tbFAchievements.SelectionStart = ix
                ' textLen was captured before any change, so the selection runs exactly to the end
                ' of the original text.
                tbFAchievements.SelectionLength = textLen - ix
                tbFAchievements.SelectedText = Nothing
            End If
        End If
        ' The over-length warning label is hidden because the text has just been cut back to the
        ' limit.
        lblBlock28.Visible = False

    End Sub

    Private Sub TbFAchievements_TextChanged(sender As Object, e As EventArgs) Handles tbFAchievements.TextChanged

        Dim linecount As Long = CLng(SendMessage(tbFAchievements.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero))
        DataHasChanged = True
        ' The warning label stays visible while the text exceeds three displayed lines, before
        ' Leave truncates it.
        lblBlock28.Visible = linecount > 3

    End Sub

    Private Sub TbFPrimaryDuty_Leave(sender As Object, e As EventArgs) Handles tbFPrimaryDuty.Leave
        tbFPrimaryDuty.Text = tbFPrimaryDuty.Text.Trim.ToUpper
    End Sub

    Private Sub TbFPrimaryDuty_TextChanged(sender As Object, e As EventArgs) Handles tbFPrimaryDuty.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' Trim strips the old leading spaces first, so the 21-space indent does not pile up on
    ''' repeated entries. The caret at 20 lands inside the indent, just before its last space.
    ''' </summary>
    Private Sub TbFDuties_Enter(sender As Object, e As EventArgs) Handles tbFDuties.Enter

        tbFDuties.Text = Space(21) & Trim(tbFDuties.Text)
        tbFDuties.SelectionStart = 20

    End Sub

End Class
