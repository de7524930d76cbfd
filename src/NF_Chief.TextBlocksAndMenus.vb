' Event handlers for the chief evaluation form: they tidy and check what the user types, trim long
' text boxes to line limits, fill the promotion summary counts, and run the save, print, validate,
' new-report and spell-check menu commands. Name parts (first initial, middle initial, last name)
' are rebuilt into one combined display field whenever one of them loses focus. Most edit events
' set the shared DataHasChanged flag, and a save through InsertChief or UpdateChief clears it.
' Print, validate and new-report check that flag first, so changed data is saved before those run.
Imports System.Text.RegularExpressions

Partial Public Class NF_Chief
    Inherits Form

    ''' <summary>
    ''' Cleans the middle initial, then rebuilds the reporting senior display field from the three
    ''' name parts. With no last name, all the name fields are cleared instead, so an initial never
    ''' stands alone.
    ''' </summary>
    Private Sub TbCRSMI_Leave(sender As Object, e As EventArgs) Handles tbCRSMI.Leave
        Dim RS As String
        If Len(Trim(tbCRSLastName.Text)) = 0 Then
            tbCRSFI.Text = ""
            tbCRSMI.Text = ""
            tbCReportingSenior.Text = ""
        Else
            tbCRSMI.Text = UCase(Trim(tbCRSMI.Text))
            ' Length picks the rule. One letter is kept. A three-letter value is kept only if it
            ' is "NMN" and the other name parts are filled, and any other three-letter value is
            ' cut to its first letter ("ABC" becomes "A"). Longer or two-letter values are also
            ' cut to their first letter. An empty value may become "NMN".
            Select Case Len(tbCRSMI.Text)
                Case 1
                    'Do nothing
                Case 3
                    If tbCRSMI.Text <> "NMN" Then
                        tbCRSMI.Text = Mid(tbCRSMI.Text, 1, 1)
                    Else
                        If tbCRSFI.Text = "" Or tbCRSLastName.Text = "" Then
                            tbCRSMI.Text = ""
                        End If
                    End If
                Case 0
                    If tbCRSFI.Text IsNot "" And tbCRSLastName.Text IsNot "" Then
                        tbCRSMI.Text = "NMN"
                    End If
                Case Else
                    tbCRSMI.Text = Mid(Trim(tbCRSMI.Text), 1, 1)
            End Select

            ' The combined name is cut to its first 18 characters and uppercased, so a
            ' 25-character result keeps only characters 1 to 18.
            RS = CombineNameFields(tbCRSFI.Text, tbCRSMI.Text, tbCRSLastName.Text, Nothing)
            tbCReportingSenior.Text = UCase(Mid(RS, 1, 18))
        End If
    End Sub
    Private Sub TbCRSLastName_TextChanged(sender As Object, e As EventArgs) Handles tbCRSLastName.TextChanged
        DataHasChanged = True
    End Sub
    ''' <summary>
    ''' Uppercases and trims the last name and rebuilds the combined field from the current
    ''' initials. Unlike the middle-initial handler, it does not re-check the initials.
    ''' </summary>
    Private Sub TbCRSLastName_Leave(sender As Object, e As EventArgs) Handles tbCRSLastName.Leave
        Dim RS As String
        If Len(Trim(tbCRSLastName.Text)) = 0 Then
            tbCRSFI.Text = ""
            tbCRSMI.Text = ""
            tbCReportingSenior.Text = ""
        Else
            tbCRSLastName.Text = UCase(Trim(tbCRSLastName.Text))
            RS = CombineNameFields(tbCRSFI.Text, tbCRSMI.Text, tbCRSLastName.Text, Nothing)
            tbCReportingSenior.Text = UCase(Mid(RS, 1, 18))
        End If
    End Sub
    Private Sub CoCRSGrade_Leave(sender As Object, e As EventArgs) Handles coCRSGrade.Leave
        coCRSGrade.Text = UCase(Trim(coCRSGrade.Text))
    End Sub
    Private Sub CoCRSGrade_TextChanged(sender As Object, e As EventArgs)
        DataHasChanged = True
    End Sub
    Private Sub TbCRSDesig_Leave(sender As Object, e As EventArgs) Handles tbCRSDesig.Leave
        tbCRSDesig.Text = UCase(Trim(tbCRSDesig.Text))
    End Sub
    Private Sub TbCRSDesig_TextChanged(sender As Object, e As EventArgs) Handles tbCRSDesig.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCRSTitle_Leave(sender As Object, e As EventArgs) Handles tbCRSTitle.Leave
        tbCRSTitle.Text = UCase(Trim(tbCRSTitle.Text))
    End Sub
    Private Sub TbCRSTitle_TextChanged(sender As Object, e As EventArgs) Handles tbCRSTitle.TextChanged
        DataHasChanged = True
    End Sub
    ''' <summary>
    ''' The checks run in order and only the first failure is reported. Each failure only shows a
    ''' message: focus still leaves the box and the text is kept.
    ''' </summary>
    Private Sub TbCRSUIC_Leave(sender As Object, e As EventArgs) Handles tbCRSUIC.Leave
        tbCRSUIC.Text = If(tbCRSUIC.Text IsNot "", UCase(Trim(tbCRSUIC.Text)), "")

        ' Example: "1234a" becomes "1234A" and passes every check. "12A4B" fails the four-digit
        ' check. "12345" passes, because a digit also counts for the fifth character.
        If Trim(tbCRSUIC.Text) <> "" Then
            If Len(tbCRSUIC.Text) <> 5 Then
                MsgBox("UIC Must be 5 characters long ",
                       MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                       "BELREBEX Error")
            Else
                ' Each IsMatch has a 100 ms timeout, and the framework throws
                ' RegexMatchTimeoutException if a match runs longer.
                If Not Regex.IsMatch(Trim(tbCRSUIC.Text), "^[0-9]{4}", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                    MsgBox("First 4 characters of UIC must be numeric",
                           MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                           "BELREBEX Error")
                Else
                    If Not Regex.IsMatch(Trim(tbCRSUIC.Text), "[0-9A-Z]$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                        MsgBox("5th character of UIC must be alphanumeric",
                               MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                               "BELREBEX Error")
                    Else
                        ' The earlier checks already cover this full pattern, so the message here
                        ' is a last catch-all.
                        If Not Regex.IsMatch(Trim(tbCRSUIC.Text), "^[0-9]{4}[0-9A-Z]$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) Then
                            MsgBox("UIC is invald",
                                   MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                                   "BELREBEX Error")
                        End If
                    End If
                End If
            End If
        Else
            ' An empty or all-space UIC gets its own message, because the length check is skipped
            ' for it.
            MsgBox("UIC is Required",
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Critical,
                   "BELREBEX Error")
        End If

    End Sub
    Private Sub TbCRSUIC_TextChanged(sender As Object, e As EventArgs) Handles tbCRSUIC.TextChanged
        DataHasChanged = True
    End Sub
    ''' <summary>
    ''' Cuts the text to the allowed number of display lines when the box loses focus, then hides
    ''' the over-limit label that the TextChanged handler may have shown.
    ''' </summary>
    Private Sub TbCAchievements_Leave(sender As Object, e As EventArgs) Handles tbCAchievements.Leave
        Const lineLimit As Integer = achievementsLineMax
        Dim charLimit As Integer
        charLimit = Len(tbCAchievements.Text)

        ' EM_GETLINECOUNT counts the lines the edit control shows, so wrapped lines count as well
        ' as hard line breaks.
        Dim cnt As Long = SendMessage(tbCAchievements.Handle, EM_GETLINECOUNT, 0, 0)
        If cnt > lineLimit Then

            Dim lineNum As Integer = SendMessage(tbCAchievements.Handle, EM_LINEINDEX, lineLimit, 0)

            ' The offset must be positive before anything is cut, so the text is only shortened
            ' from a real line start after the first character.
            If lineNum > 0 Then
                tbCAchievements.SelectionStart = lineNum
                tbCAchievements.SelectionLength = charLimit - lineNum
                ' Replacing the selection with nothing deletes the excess lines. This raises
                ' TextChanged, which sets DataHasChanged and recomputes the label before the next
                ' line hides it.
                tbCAchievements.SelectedText = Nothing
            End If

        End If

        lblBlock28.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the warning label while the user types past the line limit. The text itself is only
    ''' cut when the box is left.
    ''' </summary>
    Private Sub TbCAchievements_TextChanged(sender As Object, e As EventArgs) Handles tbCAchievements.TextChanged
        DataHasChanged = True
        Dim cnt As Long = SendMessage(tbCAchievements.Handle, EM_GETLINECOUNT, 0, 0)
        lblBlock28.Visible = cnt > achievementsLineMax
    End Sub
    Private Sub TbCPrimaryDuty_TextChanged(sender As Object, e As EventArgs) Handles tbCPrimaryDuty.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCPrimaryDuty_Leave(sender As Object, e As EventArgs) Handles tbCPrimaryDuty.Leave
        tbCPrimaryDuty.Text = UCase(Trim(tbCPrimaryDuty.Text))
    End Sub
    ''' <summary>
    ''' Trims the text and puts 21 spaces back in front of it each time the box gets focus, so
    ''' repeated visits do not pile up spaces. The caret is placed at offset 20, inside that space
    ''' run.
    ''' </summary>
    Private Sub TbCDuties_Enter(sender As Object, e As EventArgs) Handles tbCDuties.Enter
        tbCDuties.Text = Space(21) & Trim(tbCDuties.Text)
        tbCDuties.SelectionStart = 20
    End Sub
    ''' <summary>
    ''' Same line-limit cut as the achievements box, for the duties text. The leading spaces added
    ''' on Enter are not removed here.
    ''' </summary>
    Private Sub TbCDuties_Leave(sender As Object, e As EventArgs) Handles tbCDuties.Leave
        Dim lineLimit As Integer
        Dim charLimit As Integer
        lineLimit = dutiesLineMax
        charLimit = Len(tbCDuties.Text)

        Dim cnt As Long = SendMessage(tbCDuties.Handle, EM_GETLINECOUNT, 0, 0)
        If cnt > lineLimit Then

            Dim lineNum As Integer = SendMessage(tbCDuties.Handle, EM_LINEINDEX, lineLimit, 0)

            If lineNum > 0 Then
                tbCDuties.SelectionStart = lineNum
                tbCDuties.SelectionLength = charLimit - lineNum
                tbCDuties.SelectedText = Nothing
            End If
        End If

        lblBlock29.Visible = False
    End Sub
    Private Sub TbCDuties_TextChanged(sender As Object, e As EventArgs) Handles tbCDuties.TextChanged
        DataHasChanged = True
        Dim cnt As Long = SendMessage(tbCDuties.Handle, EM_GETLINECOUNT, 0, 0)
        lblBlock29.Visible = cnt > dutiesLineMax
    End Sub
    Private Sub TbCCounselerLN_TextChanged(sender As Object, e As EventArgs) Handles tbCCounselerLN.TextChanged
        DataHasChanged = True
    End Sub
    ''' <summary>
    ''' Rebuilds the counselor display field, cut to 20 characters. An "NMN" middle initial is
    ''' dropped if there is no first initial.
    ''' </summary>
    Private Sub TbCCounselerLN_Leave(sender As Object, e As EventArgs) Handles tbCCounselerLN.Leave
        Dim RS As String
        If Len(Trim(tbCCounselerLN.Text)) = 0 Then
            tbCCounselerFI.Text = ""
            tbCCounselerMI.Text = ""
            tbCCounseler.Text = ""
        Else
            tbCCounselerLN.Text = UCase(Trim(tbCCounselerLN.Text))
            If tbCCounselerMI.Text = "NMN" Then
                If Len(tbCCounselerFI.Text) = 0 Or Len(tbCCounselerLN.Text) = 0 Then
                    tbCCounselerMI.Text = ""
                End If
            End If
            RS = CombineNameFields(tbCCounselerFI.Text, tbCCounselerMI.Text, tbCCounselerLN.Text, Nothing)
            tbCCounseler.Text = UCase(Mid(RS, 1, 20))
        End If
    End Sub
    Private Sub TbCCounselerFI_TextChanged(sender As Object, e As EventArgs) Handles tbCCounselerFI.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCCounselerFI_Leave(sender As Object, e As EventArgs) Handles tbCCounselerFI.Leave
        Dim RS As String
        If Len(Trim(tbCCounselerLN.Text)) = 0 Then
            tbCCounselerFI.Text = ""
            tbCCounselerMI.Text = ""
            tbCCounseler.Text = ""
        Else
            tbCCounselerFI.Text = UCase(Trim(tbCCounselerFI.Text))
            ' Only the first letter of the first initial is kept, so "JO" becomes "J".
            If Len(tbCCounselerFI.Text) > 1 Then tbCCounselerFI.Text = Mid(tbCCounselerFI.Text, 1, 1)
            If tbCCounselerMI.Text = "NMN" Then
                If Len(tbCCounselerFI.Text) = 0 Or Len(tbCCounselerLN.Text) = 0 Then
                    tbCCounselerMI.Text = ""
                End If
            End If
            RS = CombineNameFields(tbCCounselerFI.Text, tbCCounselerMI.Text, tbCCounselerLN.Text, Nothing)
            tbCCounseler.Text = UCase(Mid(RS, 1, 20))
        End If
    End Sub
    Private Sub TbCCounselerMI_TextChanged(sender As Object, e As EventArgs) Handles tbCCounselerMI.TextChanged
        DataHasChanged = True
    End Sub
    ''' <summary>
    ''' Applies the same middle-initial rules as the reporting senior handler, but the counselor
    ''' combined field is cut to 20 characters.
    ''' </summary>
    Private Sub TbCCounselerMI_Leave(sender As Object, e As EventArgs) Handles tbCCounselerMI.Leave
        Dim RS As String
        If Len(Trim(tbCCounselerLN.Text)) = 0 Then
            tbCCounselerFI.Text = ""
            tbCCounselerMI.Text = ""
            tbCCounseler.Text = ""
        Else
            tbCCounselerMI.Text = UCase(Trim(tbCCounselerMI.Text))
            Select Case Len(tbCCounselerMI.Text)
                Case 1
                    'Do nothing
                Case 3
                    If tbCCounselerMI.Text <> "NMN" Then
                        tbCCounselerMI.Text = Mid(tbCCounselerMI.Text, 1, 1)
                    Else
                        If tbCCounselerFI.Text = "" Or tbCCounselerLN.Text = "" Then
                            tbCCounselerMI.Text = ""
                        End If
                    End If
                Case 0
                    If tbCCounselerFI.Text IsNot "" And tbCCounselerLN.Text IsNot "" Then
                        tbCCounselerMI.Text = "NMN"
                    End If
                Case Else
                    tbCCounselerMI.Text = Mid(Trim(tbCCounselerMI.Text), 1, 1)
            End Select

            RS = CombineNameFields(tbCCounselerFI.Text, tbCCounselerMI.Text, tbCCounselerLN.Text, Nothing)
            tbCCounseler.Text = UCase(Mid(RS, 1, 20))
        End If
    End Sub
    ''' <summary>
    ''' Cuts the text to the recommendation line limit, then uppercases and trims the whole
    ''' remaining text. The trim runs after the cut, so it does not change which lines are kept.
    ''' </summary>
    Private Sub TbCRecommendA_Leave(sender As Object, e As EventArgs) Handles tbCRecommendA.Leave
        Const lineLimit As Integer = recommendLineMax
        Dim charLimit As Integer
        charLimit = Len(tbCRecommendA.Text)

        Dim cnt As Long = SendMessage(tbCRecommendA.Handle, EM_GETLINECOUNT, 0, 0)
        If cnt > lineLimit Then

            Dim lineNum As Integer = SendMessage(tbCRecommendA.Handle, EM_LINEINDEX, lineLimit, 0)

            If lineNum > 0 Then
                tbCRecommendA.SelectionStart = lineNum
                tbCRecommendA.SelectionLength = charLimit - lineNum
                tbCRecommendA.SelectedText = Nothing
            End If
        End If

        tbCRecommendA.Text = UCase(Trim(tbCRecommendA.Text))
    End Sub
    Private Sub TbCRecommendA_TextChanged(sender As Object, e As EventArgs) Handles tbCRecommendA.TextChanged
        DataHasChanged = True
    End Sub
    ''' <summary>
    ''' Same cut-then-uppercase rule as the first recommendation box.
    ''' </summary>
    Private Sub TbCRecommendB_Leave(sender As Object, e As EventArgs) Handles tbCRecommendB.Leave
        Const lineLimit As Integer = recommendLineMax
        Dim charLimit As Integer
        charLimit = Len(tbCRecommendB.Text)

        Dim cnt As Long = SendMessage(tbCRecommendB.Handle, EM_GETLINECOUNT, 0, 0)
        If cnt > lineLimit Then

            Dim lineNum As Integer = SendMessage(tbCRecommendB.Handle, EM_LINEINDEX, lineLimit, 0)

            If lineNum > 0 Then
                tbCRecommendB.SelectionStart = lineNum
                tbCRecommendB.SelectionLength = charLimit - lineNum
                tbCRecommendB.SelectedText = Nothing
            End If
        End If

        tbCRecommendB.Text = UCase(Trim(tbCRecommendB.Text))
    End Sub
    Private Sub TbCRecommendB_TextChanged(sender As Object, e As EventArgs) Handles tbCRecommendB.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbCComments_Leave(sender As Object, e As EventArgs) Handles tbCComments.Leave
        ' Six-line limit. The warning label below uses the line count taken after the cut.
        Const lineLimit As Integer = chiefCommentLineMax
        Dim charLimit As Integer
        charLimit = Len(tbCComments.Text)

        Dim cnt As Long = SendMessage(tbCComments.Handle, EM_GETLINECOUNT, 0, 0)
        If cnt > lineLimit Then

            Dim lineNum As Integer = SendMessage(tbCComments.Handle, EM_LINEINDEX, lineLimit, 0)

            If lineNum > 0 Then
                tbCComments.SelectionStart = lineNum
                tbCComments.SelectionLength = charLimit - lineNum
                tbCComments.SelectedText = Nothing
            End If
        End If
        lblBlock40LineLimit.Visible = CLng(SendMessage(tbCComments.Handle, EM_GETLINECOUNT, 0, 0)) > lineLimit
    End Sub
    ''' <summary>
    ''' Shows the comments warning label while the line count is over the limit.
    ''' </summary>
    Private Sub TbCComments_TextChanged(sender As Object, e As EventArgs) Handles tbCComments.TextChanged
        DataHasChanged = True
        Dim cnt As Long = SendMessage(tbCComments.Handle, EM_GETLINECOUNT, 0, 0)
        lblBlock40LineLimit.Visible = cnt > chiefCommentLineMax
    End Sub
    ''' <summary>
    ''' Rebuilds all five summary counts from the main form's values each time the selection
    ''' changes. The increment is therefore never applied twice when the user switches between
    ''' choices.
    ''' </summary>
    Private Sub CoCIndPromRecom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCIndPromRecom.SelectedIndexChanged
        DataHasChanged = True
        ' Indexes 0 to 4 each add one to a single count (0 to EP, 1 to MP, 2 to Prom, 3 to Prog, 4
        ' to SP) and copy the other four. Index 5 zeros all five. Any other index, such as -1 for
        ' no selection, changes nothing.
        Select Case coCIndPromRecom.SelectedIndex
            Case 0
                tbCSummarySP.Text = NF_Main.tbPromSP.Text
                tbCSummaryProg.Text = NF_Main.tbPromPG.Text
                tbCSummaryProm.Text = NF_Main.tbPromPM.Text
                tbCSummaryMP.Text = NF_Main.tbPromMP.Text
                ' Example: if the main form's EP shows "3", this gives "4". CInt throws if the
                ' source text is not a number.
                tbCSummaryEP.Text = CInt(NF_Main.tbPromEP.Text) + 1

            Case 1
                tbCSummarySP.Text = NF_Main.tbPromSP.Text
                tbCSummaryProg.Text = NF_Main.tbPromPG.Text
                tbCSummaryProm.Text = NF_Main.tbPromPM.Text
                tbCSummaryMP.Text = CInt(NF_Main.tbPromMP.Text) + 1
                tbCSummaryEP.Text = NF_Main.tbPromEP.Text

            Case 2
                tbCSummarySP.Text = NF_Main.tbPromSP.Text
                tbCSummaryProg.Text = NF_Main.tbPromPG.Text
                tbCSummaryProm.Text = CInt(NF_Main.tbPromPM.Text) + 1
                tbCSummaryMP.Text = NF_Main.tbPromMP.Text
                tbCSummaryEP.Text = NF_Main.tbPromEP.Text

            Case 3
                tbCSummarySP.Text = NF_Main.tbPromSP.Text
                tbCSummaryProg.Text = CInt(NF_Main.tbPromPG.Text) + 1
                tbCSummaryProm.Text = NF_Main.tbPromPM.Text
                tbCSummaryMP.Text = NF_Main.tbPromMP.Text
                tbCSummaryEP.Text = NF_Main.tbPromEP.Text

            Case 4
                tbCSummarySP.Text = CInt(NF_Main.tbPromSP.Text) + 1
                tbCSummaryProg.Text = NF_Main.tbPromPG.Text
                tbCSummaryProm.Text = NF_Main.tbPromPM.Text
                tbCSummaryMP.Text = NF_Main.tbPromMP.Text
                tbCSummaryEP.Text = NF_Main.tbPromEP.Text

            Case 5
                tbCSummarySP.Text = "0"
                tbCSummaryProg.Text = "0"
                tbCSummaryProm.Text = "0"
                tbCSummaryMP.Text = "0"
                tbCSummaryEP.Text = "0"

        End Select
    End Sub
    ''' <summary>
    ''' Makes the two statement check boxes exclusive: clicking one clears the other. Both can still
    ''' end up unchecked.
    ''' </summary>
    Private Sub CbCStatementNo_Click(sender As Object, e As EventArgs) Handles cbCStatementNo.Click
        DataHasChanged = True
        cbCStatementYes.Checked = False
    End Sub
    Private Sub CbCStatementYes_Click(sender As Object, e As EventArgs) Handles cbCStatementYes.Click
        DataHasChanged = True
        cbCStatementNo.Checked = False
    End Sub

    ''' <summary>
    ''' The mode in ScreenAction picks between inserting a new record and updating the current one.
    ''' DataHasChanged is cleared once the call returns.
    ''' </summary>
    Private Sub SaveChiefToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveChiefToolStripMenuItem.Click
        If My.Settings.ScreenAction = "Create" Then
            InsertChief()
        Else
            UpdateChief()
        End If
        DataHasChanged = False
    End Sub
    Private Sub AboutBelreBexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutBelreBexToolStripMenuItem.Click
        NF_About.Show()
    End Sub
    ''' <summary>
    ''' Toggles the check state in code and passes 0 when turning the option off or -1 when turning
    ''' it on.
    ''' </summary>
    Private Sub AutoSummaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoSummaryToolStripMenuItem.Click
        DataHasChanged = True

        If AutoSummaryToolStripMenuItem.Checked Then
            AutoSummaryToolStripMenuItem.CheckState = CheckState.Unchecked
            UpdateFolderAutoSummary(0)
        Else
            AutoSummaryToolStripMenuItem.CheckState = CheckState.Checked
            UpdateFolderAutoSummary(-1)
        End If
    End Sub
    ''' <summary>
    ''' Answering OK saves using the current ScreenAction mode and then prints. Cancel neither saves
    ''' nor prints. Unchanged data prints straight away.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        If DataHasChanged Then
            If MsgBox("Data has changed. You must save before you print.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "BELREBEX") = vbOK Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertChief()
                Else
                    UpdateChief()
                End If
                DataHasChanged = False
                PrintChief()
            End If
        Else
            PrintChief()
        End If
    End Sub
    ''' <summary>
    ''' Only the display pattern of the picker changes here (two-digit year, abbreviated month,
    ''' day). The picked value is not affected.
    ''' </summary>
    Private Sub DteCDateReported_ValueChanged(sender As Object, e As EventArgs) Handles dteCDateReported.ValueChanged
        DataHasChanged = True
        dteCDateReported.CustomFormat = "yyMMMdd"
    End Sub
    Private Sub DteCFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dteCFromDate.ValueChanged
        DataHasChanged = True
        dteCFromDate.CustomFormat = "yyMMMdd"
    End Sub
    Private Sub DteCToDate_ValueChanged(sender As Object, e As EventArgs) Handles dteCToDate.ValueChanged
        DataHasChanged = True
        dteCToDate.CustomFormat = "yyMMMdd"
    End Sub
    ''' <summary>
    ''' The physical readiness date shows only month and two-digit year.
    ''' </summary>
    Private Sub DteCPhysicalReadiness_ValueChanged(sender As Object, e As EventArgs) Handles dteCPhysicalReadiness.ValueChanged
        DataHasChanged = True
        dteCPhysicalReadiness.CustomFormat = "MM/yy"
    End Sub
    ''' <summary>
    ''' If data has changed, the validation window opens only after the user agrees to save.
    ''' Answering No leaves the window closed.
    ''' </summary>
    Private Sub ValidateReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidateReportToolStripMenuItem.Click
        If DataHasChanged Then
            ' The report type text is set before the window is shown, so the validation window
            ' opens in report mode.
            If MsgBox("Do you want to save changed data before Validation?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "BELREBEX") = vbYes Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertChief()
                Else
                    UpdateChief()
                End If
                DataHasChanged = False
                NF_Validate.tbValidType.Text = "Report"
                NF_Validate.Visible = True
                NF_Validate.Activate()
            End If
        Else
            NF_Validate.tbValidType.Text = "Report"
            NF_Validate.Visible = True
            NF_Validate.Activate()
        End If
    End Sub
    ''' <summary>
    ''' Same save-before-print flow as full printing, but only the first page is printed.
    ''' </summary>
    Private Sub PrintFrontPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintFrontPageToolStripMenuItem.Click
        If DataHasChanged Then
            If MsgBox("Data has changed. You must save before you print.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "BELREBEX") = vbOK Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertChief()
                Else
                    UpdateChief()
                End If
                DataHasChanged = False
                PrintChiefPg1()
            End If
        Else
            PrintChiefPg1()
        End If
    End Sub
    ''' <summary>
    ''' Same save-before-print flow, printing only the second page.
    ''' </summary>
    Private Sub PrintBackPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintBackPageToolStripMenuItem.Click
        If DataHasChanged Then
            If MsgBox("Data has changed. You must save before you print.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "BELREBEX") = vbOK Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertChief()
                Else
                    UpdateChief()
                End If
                DataHasChanged = False
                PrintChiefPg2()
            End If
        Else
            PrintChiefPg2()
        End If
    End Sub

    ''' <summary>
    ''' Offers to save pending changes, then resets the form for a new chief evaluation whatever the
    ''' answer was.
    ''' </summary>
    Private Sub NewChiefToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewChiefToolStripMenuItem.Click
        If DataHasChanged Then
            If MsgBox("Do you want to save before creating a new Chief Eval?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "BELREBEX") = vbYes Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertChief()
                Else
                    UpdateChief()
                End If
                DataHasChanged = False
            End If
        End If

        ' Setting the mode to "Create" makes the next save in this file go through InsertChief.
        ' The main form's report id and type are reset to match a new report.
        My.Settings.ScreenAction = "Create"
        NF_Main.tbRptId.Text = "0"
        NF_Main.tbRptType.Text = "Chief"

        ClearChief()
        NF_Chief_Load(sender, e)
        Activate()
    End Sub
    Private Sub SpellCheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpellCheckToolStripMenuItem.Click
        ' Cleared before the checks run. The completion message below appears only if something
        ' sets it during the SpellCheck calls.
        spellWorking = False
        If MsgBox("Initiating Spell Check, minimize open applications to see the Speck Check Diologue", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "BELREBEX") = vbOK Then
            Cursor = Cursors.WaitCursor
            ' The form is hidden and the wait cursor shown while each text box and combo box is
            ' checked one after another, then both are restored.
            Visible = False
            SpellCheck(tbCAchievements)
            SpellCheck(tbCDuties)
            SpellCheck(tbCComments)

            SpellCheck(cbCLEADDN1)
            SpellCheck(cbCLEADDN2)
            SpellCheck(cbCLEADDN3)

            SpellCheck(cbCTACDN1)
            SpellCheck(cbCTACDN2)
            SpellCheck(cbCTACDN3)

            SpellCheck(cbCPROFDN1)
            SpellCheck(cbCPROFDN2)
            SpellCheck(cbCPROFDN3)

            SpellCheck(cbCMISDN1)
            SpellCheck(cbCMISDN2)
            SpellCheck(cbCMISDN3)

            SpellCheck(cbCEODN1)
            SpellCheck(cbCEODN2)
            SpellCheck(cbCEODN3)

            SpellCheck(cbCTEAMDN1)
            SpellCheck(cbCTEAMDN2)
            SpellCheck(cbCTEAMDN3)

            SpellCheck(cbCMILDN1)
            SpellCheck(cbCMILDN2)
            SpellCheck(cbCMILDN3)

            Visible = True
            Cursor = Cursors.Default
            If spellWorking Then
                MsgBox("Spell Check Completed", MsgBoxStyle.Information, "BELREBEX Spell Check")
            End If
            ' Data is marked as changed after every completed run, so a later print or validate
            ' asks for a save first.
            DataHasChanged = True
        End If
    End Sub

End Class
