' Event handlers on the NF_Eval form that track unsaved edits, tidy field text and run menu
' commands. Almost every edit sets DataHasChanged to True. Saving calls InsertEvaluation when
' My.Settings.ScreenAction is "Create" and UpdateEvaluation otherwise, then clears the flag.
' Print, validate and new-evaluation commands check that flag first and may save before going on.
' Address parts are tidied on Leave and passed together to CombineAddressStr, which rebuilds
' tbERSAddress. The promotion checkboxes form an exclusive group that adds one to a single count
' copied from NF_Main.
Imports System.Text.RegularExpressions
Partial Public Class NF_Eval
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click is raised after a CheckBox toggles, so Checked here is the new state. Clearing the
    ''' other five boxes makes the group act like radio buttons. If NF_Main.tbPromPG holds "3",
    ''' checking shows "4" and unchecking restores "3".
    ''' </summary>
    Private Sub CbEPromRecProg_Click(sender As Object, e As EventArgs) Handles cbEPromRecProg.Click
        DataHasChanged = True
        cbEPromRecNOB.Checked = False
        cbEPromRecSP.Checked = False
        cbEPromRecProm.Checked = False
        cbEPromRecMP.Checked = False
        cbEPromRecEP.Checked = False
        If cbEPromRecProg.Checked Then
            ' The count is read from NF_Main, not from this form's summary box, so repeated clicks
            ' never add more than one.
            tbESummaryProg.Text = CStr(CInt(NF_Main.tbPromPG.Text) + 1)
        Else
            tbESummaryProg.Text = NF_Main.tbPromPG.Text
        End If

        ' The other summaries are reset from NF_Main so a previously checked category loses its +1
        ' and only one category carries the increment.
        tbESummarySP.Text = NF_Main.tbPromSP.Text
        tbESummaryProm.Text = NF_Main.tbPromPM.Text
        tbESummaryMP.Text = NF_Main.tbPromMP.Text
        tbESummaryEP.Text = NF_Main.tbPromEP.Text

    End Sub

    ''' <summary>
    ''' Uses the same pattern as CbEPromRecProg_Click, applied to the count in NF_Main.tbPromPM.
    ''' </summary>
    Private Sub CbEPromRecProm_Click(sender As Object, e As EventArgs) Handles cbEPromRecProm.Click
        DataHasChanged = True
        cbEPromRecNOB.Checked = False
        cbEPromRecSP.Checked = False
        cbEPromRecProg.Checked = False
        cbEPromRecMP.Checked = False
        cbEPromRecEP.Checked = False
        If cbEPromRecProm.Checked Then
            tbESummaryProm.Text = CStr(CInt(NF_Main.tbPromPM.Text) + 1)
        Else
            tbESummaryProm.Text = NF_Main.tbPromPM.Text
        End If

        tbESummarySP.Text = NF_Main.tbPromSP.Text
        tbESummaryProg.Text = NF_Main.tbPromPG.Text
        tbESummaryMP.Text = NF_Main.tbPromMP.Text
        tbESummaryEP.Text = NF_Main.tbPromEP.Text
    End Sub

    ''' <summary>
    ''' Uses the same pattern as CbEPromRecProg_Click, applied to the count in NF_Main.tbPromMP.
    ''' </summary>
    Private Sub CbEPromRecMP_Click(sender As Object, e As EventArgs) Handles cbEPromRecMP.Click
        DataHasChanged = True
        cbEPromRecNOB.Checked = False
        cbEPromRecSP.Checked = False
        cbEPromRecProg.Checked = False
        cbEPromRecProm.Checked = False
        cbEPromRecEP.Checked = False
        If cbEPromRecMP.Checked Then
            tbESummaryMP.Text = CStr(CInt(NF_Main.tbPromMP.Text) + 1)
        Else
            tbESummaryMP.Text = NF_Main.tbPromMP.Text
        End If

        tbESummarySP.Text = NF_Main.tbPromSP.Text
        tbESummaryProg.Text = NF_Main.tbPromPG.Text
        tbESummaryProm.Text = NF_Main.tbPromPM.Text
        tbESummaryEP.Text = NF_Main.tbPromEP.Text
    End Sub

    ''' <summary>
    ''' Uses the same pattern as CbEPromRecProg_Click, applied to the count in NF_Main.tbPromEP.
    ''' </summary>
    Private Sub CbEPromRecEP_Click(sender As Object, e As EventArgs) Handles cbEPromRecEP.Click
        DataHasChanged = True
        cbEPromRecNOB.Checked = False
        cbEPromRecSP.Checked = False
        cbEPromRecProg.Checked = False
        cbEPromRecProm.Checked = False
        cbEPromRecMP.Checked = False
        If cbEPromRecEP.Checked Then
            tbESummaryEP.Text = CStr(CInt(NF_Main.tbPromEP.Text) + 1)
        Else
            tbESummaryEP.Text = NF_Main.tbPromEP.Text
        End If

        tbESummarySP.Text = NF_Main.tbPromSP.Text
        tbESummaryProg.Text = NF_Main.tbPromPG.Text
        tbESummaryProm.Text = NF_Main.tbPromPM.Text
        tbESummaryMP.Text = NF_Main.tbPromMP.Text
    End Sub

    ''' <summary>
    ''' TextChanged only marks the form dirty. Upper-casing and rebuilding wait for Leave, because
    ''' rewriting Text on every keystroke would reset the caret while typing.
    ''' </summary>
    Private Sub TbERSAddress1_TextChanged(sender As Object, e As EventArgs) Handles tbERSAddress1.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbERSAddress1_Leave(sender As Object, e As EventArgs) Handles tbERSAddress1.Leave
        tbERSAddress1.Text = UCase(Trim(tbERSAddress1.Text))
        ' Every part of the address is passed, not just this one, so the combined text also picks
        ' up edits made in the other fields. The state is passed both as an index and as the
        ' trimmed item text.
        tbERSAddress.Text = CombineAddressStr(tbERSAddress1.Text, tbERSAddress2.Text, tbERSCity.Text, coERSState.SelectedIndex, Trim(coERSState.SelectedItem), Trim(mbERSZipCd.Text), mbERSPhone.Text, "")
    End Sub

    Private Sub TbERSAddress2_TextChanged(sender As Object, e As EventArgs) Handles tbERSAddress2.TextChanged
        DataHasChanged = True

    End Sub

    Private Sub TbERSAddress2_Leave(sender As Object, e As EventArgs) Handles tbERSAddress2.Leave
        tbERSAddress2.Text = UCase(Trim(tbERSAddress2.Text))
        tbERSAddress.Text = CombineAddressStr(tbERSAddress1.Text, tbERSAddress2.Text, tbERSCity.Text, coERSState.SelectedIndex, Trim(coERSState.SelectedItem), Trim(mbERSZipCd.Text), mbERSPhone.Text, "")
    End Sub

    Private Sub TbERSCity_TextChanged(sender As Object, e As EventArgs) Handles tbERSCity.TextChanged
        DataHasChanged = True

    End Sub

    Private Sub TbERSCity_Leave(sender As Object, e As EventArgs) Handles tbERSCity.Leave
        tbERSCity.Text = UCase(Trim(tbERSCity.Text))
        tbERSAddress.Text = CombineAddressStr(tbERSAddress1.Text, tbERSAddress2.Text, tbERSCity.Text, coERSState.SelectedIndex, Trim(coERSState.SelectedItem), Trim(mbERSZipCd.Text), mbERSPhone.Text, "")
    End Sub

    ''' <summary>
    ''' Picking from the list changes the selected index without needing a Leave, so the address is
    ''' rebuilt here at once.
    ''' </summary>
    Private Sub CoERSState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coERSState.SelectedIndexChanged
        DataHasChanged = True
        tbERSAddress.Text = CombineAddressStr(tbERSAddress1.Text, tbERSAddress2.Text, tbERSCity.Text, coERSState.SelectedIndex, Trim(coERSState.SelectedItem), Trim(mbERSZipCd.Text), mbERSPhone.Text, "")
    End Sub

    Private Sub CoERSState_Leave(sender As Object, e As EventArgs) Handles coERSState.Leave
        DataHasChanged = True
        ' Empty text stays empty, and typed text is upper-cased. CombineAddressStr still receives
        ' SelectedItem and SelectedIndex rather than this Text.
        coERSState.Text = If(coERSState.Text = "", "", UCase(Trim(coERSState.Text)))
        tbERSAddress.Text = CombineAddressStr(tbERSAddress1.Text, tbERSAddress2.Text, tbERSCity.Text, coERSState.SelectedIndex, Trim(coERSState.SelectedItem), Trim(mbERSZipCd.Text), mbERSPhone.Text, "")
    End Sub

    Private Sub MbERSZipCd_TextChanged(sender As Object, e As EventArgs) Handles mbERSZipCd.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbERSZipCd_Leave(sender As Object, e As EventArgs) Handles mbERSZipCd.Leave
        ' Spaces are removed first, so "12345 6789" counts as 9 characters. Case 5, 9 is tested
        ' before Is > 5, so 9-character codes are kept. Lengths 6–8 or over 9 are cut to five:
        ' "123456" becomes "12345". Anything shorter than five is cleared.
        If Trim(mbERSZipCd.Text) IsNot "" Then
            mbERSZipCd.Text = mbERSZipCd.Text.Replace(" ", "")
            Select Case Len(Trim(mbERSZipCd.Text))
                Case 5, 9
                    Exit Select
                Case Is > 5
                    mbERSZipCd.Text = Mid(mbERSZipCd.Text, 1, 5)
                Case Else
                    mbERSZipCd.Text = ""
            End Select

        End If
        ' The address is rebuilt after tidying, so the combined text uses the trimmed ZIP.
        tbERSAddress.Text = CombineAddressStr(tbERSAddress1.Text, tbERSAddress2.Text, tbERSCity.Text, coERSState.SelectedIndex, Trim(coERSState.SelectedItem), Trim(mbERSZipCd.Text), mbERSPhone.Text, "")
    End Sub
    Private Sub MbersPhone_TextChanged(sender As Object, e As EventArgs) Handles mbERSPhone.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbersPhone_Leave(sender As Object, e As EventArgs) Handles mbERSPhone.Leave
        ' The warning label shows only when the phone is non-blank and is not exactly ten digits.
        ' Blank text hides it, and nine digits show it. The 100 ms timeout caps the match time; a
        ' match that runs over raises RegexMatchTimeoutException.
        lblBlock51Phone.Visible = Not (Trim(mbERSPhone.Text) = "" OrElse Regex.IsMatch(mbERSPhone.Text, "^\d{10}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)))
        tbERSAddress.Text = CombineAddressStr(tbERSAddress1.Text, tbERSAddress2.Text, tbERSCity.Text, coERSState.SelectedIndex, Trim(coERSState.SelectedItem), Trim(mbERSZipCd.Text), mbERSPhone.Text, "")

    End Sub
    ''' <summary>
    ''' The Yes/No boxes exclude each other. Clicking a box that is already checked unchecks it, so
    ''' both can end up cleared.
    ''' </summary>
    Private Sub CbEStatementNo_Click(sender As Object, e As EventArgs) Handles cbEStatementNo.Click
        DataHasChanged = True
        cbEStatementYes.Checked = False
    End Sub
    Private Sub CbEStatementYes_Click(sender As Object, e As EventArgs) Handles cbEStatementYes.Click
        DataHasChanged = True
        cbEStatementNo.Checked = False
    End Sub

    ''' <summary>
    ''' Keeps at most two lines. EM_GETLINECOUNT counts displayed lines, including wrapped ones.
    ''' EM_LINEINDEX with row 2 returns the zero-based character index where the third line starts.
    ''' Example: with 120 characters and a third line starting at 80, characters 80–119 are selected
    ''' and removed. The index &gt; 0 test skips the -1 the message returns for a line that does not
    ''' exist.
    ''' </summary>
    Private Sub TbEQualifications_Leave(sender As Object, e As EventArgs) Handles tbEQualifications.Leave
        Dim row As Integer = 2
        Dim strLen As Integer = Len(tbEQualifications.Text)
        Dim lineCount As Long = SendMessage(tbEQualifications.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)
        If lineCount > row Then
            Dim index As Integer = SendMessage(tbEQualifications.Handle, EM_LINEINDEX, row, IntPtr.Zero)
            If index > 0 Then
                tbEQualifications.SelectionStart = index
                tbEQualifications.SelectionLength = strLen - index
                ' Assigning SelectedText replaces the selection, and Nothing yields an empty
                ' replacement, which deletes the selection.
                tbEQualifications.SelectedText = Nothing
            End If
        End If

        ' After truncation the text fits in two lines, so the overflow warning shown by
        ' TextChanged is hidden.
        lblBlock44.Visible = False

    End Sub
    Private Sub TbEQualifications_TextChanged(sender As Object, e As EventArgs) Handles tbEQualifications.TextChanged
        Dim lineCount As Long = SendMessage(tbEQualifications.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)
        DataHasChanged = True
        ' The warning is shown while the text wraps past two lines, which warns the user that
        ' Leave will cut the rest.
        lblBlock44.Visible = lineCount > 2
    End Sub

    Private Sub CbERetentionNo_Click(sender As Object, e As EventArgs) Handles cbERetentionNo.Click
        DataHasChanged = True
        cbERetentionYes.Checked = False
    End Sub
    Private Sub CbERetentionYes_Click(sender As Object, e As EventArgs) Handles cbERetentionYes.Click
        DataHasChanged = True
        cbERetentionNo.Checked = False
    End Sub


    Private Sub TbESeniorRater_TextChanged(sender As Object, e As EventArgs) Handles tbESeniorRater.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub TbESeniorRater_Leave(sender As Object, e As EventArgs) Handles tbESeniorRater.Leave
        tbESeniorRater.Text = UCase(Trim(tbESeniorRater.Text))
    End Sub

    ''' <summary>
    ''' Uses the same two-line truncation as TbEQualifications_Leave, but here the text is also
    ''' upper-cased.
    ''' </summary>
    Private Sub TbERSInfo_Leave(sender As Object, e As EventArgs) Handles tbERSInfo.Leave
        Dim row As Integer = 2
        Dim strLen As Integer = Len(tbERSInfo.Text)
        Dim lineCount As Long = SendMessage(tbERSInfo.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)
        If lineCount > row Then
            Dim index As Integer = SendMessage(tbERSInfo.Handle, EM_LINEINDEX, row, IntPtr.Zero)
            If index > 0 Then
                tbERSInfo.SelectionStart = index
                tbERSInfo.SelectionLength = strLen - index
                tbERSInfo.SelectedText = Nothing
            End If
        End If

        ' Upper-casing comes after truncation because the cut position was measured against the
        ' untouched text.
        tbERSInfo.Text = UCase(Trim(tbERSInfo.Text))
    End Sub


    Private Sub TbERSInfo_TextChanged(sender As Object, e As EventArgs) Handles tbERSInfo.TextChanged
        DataHasChanged = True
    End Sub
    Private Sub SaveEvaluationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveEvaluationToolStripMenuItem.Click
        ' ScreenAction decides whether the record is inserted or updated. The dirty flag is
        ' cleared afterwards either way.
        If My.Settings.ScreenAction = "Create" Then
            InsertEvaluation()
        Else
            UpdateEvaluation()
        End If
        DataHasChanged = False
    End Sub

    Private Sub AboutBelreBexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutBelreBexToolStripMenuItem.Click
        NF_About.Show()
    End Sub

    ''' <summary>
    ''' The handler reads the item's current check state and flips it itself.
    ''' UpdateFolderAutoSummary gets 0 when turning off and -1 when turning on; -1 is the numeric
    ''' value of True in Visual Basic.
    ''' </summary>
    Private Sub AutoSummaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoSummaryToolStripMenuItem.Click
        DataHasChanged = True
        If AutoSummaryToolStripMenuItem.Checked = True Then
            AutoSummaryToolStripMenuItem.CheckState = CheckState.Unchecked
            UpdateFolderAutoSummary(0)
        Else
            AutoSummaryToolStripMenuItem.CheckState = CheckState.Checked
            UpdateFolderAutoSummary(-1)

        End If
    End Sub

    ''' <summary>
    ''' With unsaved changes, OK saves and then prints, while Cancel does nothing and leaves the
    ''' flag set. Unchanged data prints straight away.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Data has changed. You must save before you print.", CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, MsgBoxStyle), "BELREBEX") = MsgBoxResult.Ok Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertEvaluation()
                Else
                    UpdateEvaluation()
                End If
                DataHasChanged = False
                PrintEval()
            End If
        Else
            PrintEval()
        End If
    End Sub

    Private Sub DteEDateReported_ValueChanged(sender As Object, e As EventArgs) Handles dteEDateReported.ValueChanged
        DataHasChanged = True
        ' Each value change applies "yyMMMdd": a two-digit year, an abbreviated month name and a
        ' two-digit day. The picker keeps its earlier format until a value is chosen.
        dteEDateReported.CustomFormat = "yyMMMdd"
    End Sub

    Private Sub DteEFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dteEFromDate.ValueChanged
        DataHasChanged = True
        dteEFromDate.CustomFormat = "yyMMMdd"
    End Sub

    Private Sub DteERaterDate_ValueChanged(sender As Object, e As EventArgs) Handles dteERaterDate.ValueChanged
        DataHasChanged = True
        dteERaterDate.CustomFormat = "yyMMMdd"
    End Sub

    Private Sub DteESeniorRaterDate_ValueChanged(sender As Object, e As EventArgs) Handles dteESeniorRaterDate.ValueChanged
        DataHasChanged = True
        dteESeniorRaterDate.CustomFormat = "yyMMMdd"
    End Sub

    Private Sub DteEToDate_ValueChanged(sender As Object, e As EventArgs) Handles dteEToDate.ValueChanged
        DataHasChanged = True
        dteEToDate.CustomFormat = "yyMMMdd"
    End Sub

    ''' <summary>
    ''' The defaults are 14-point Courier New at 920×390. Index 0 switches to 12-point at 925×330,
    ''' and every other index keeps the 14-point defaults. A fixed-width font keeps the character
    ''' count per line predictable.
    ''' </summary>
    Private Sub CoECommentsPitch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coECommentsPitch.SelectedIndexChanged
        Dim commentsFont As Font
        Dim commentsWidth As Integer
        Dim commentsLen As Integer

        commentsFont = New Font("Courier New", 14)
        commentsWidth = 920
        commentsLen = 390

        ' Pitch
        If coECommentsPitch.SelectedIndex = 0 Then
            commentsFont = New Font("Courier New", 12)
            commentsWidth = 925
            commentsLen = 330
        End If
        tbEComments.Font = commentsFont
        tbEComments.Size = New Size(commentsWidth, commentsLen)
        tbEComments.Refresh()
        ' TbEComments_Leave is called directly, with this event's sender and args, so its Leave
        ' processing runs again on the resized box.
        TbEComments_Leave(sender, e)
        DataHasChanged = True

    End Sub
    ''' <summary>
    ''' With unsaved changes, only answering Yes saves and opens NF_Validate. No leaves validation
    ''' unopened and the flag set. Unchanged data opens it directly, with tbValidType set to
    ''' "Report".
    ''' </summary>
    Private Sub ValidateReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidateReportToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Do you want to save changed data before Validation?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical, MsgBoxStyle), "BELREBEX") = MsgBoxResult.Yes Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertEvaluation()
                Else
                    UpdateEvaluation()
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
    ''' Follows the same save-before-print rule as PrintToolStripMenuItem_Click, but prints only the
    ''' first page through PrintEvalPg1.
    ''' </summary>
    Private Sub PrintFrontPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintFrontPageToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Data has changed. You must save before you print.", CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, MsgBoxStyle), "BELREBEX") = MsgBoxResult.Ok Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertEvaluation()
                Else
                    UpdateEvaluation()
                End If
                DataHasChanged = False
                PrintEvalPg1()
            End If
        Else
            PrintEvalPg1()
        End If

    End Sub

    ''' <summary>
    ''' Follows the same save-before-print rule as PrintToolStripMenuItem_Click, but prints only the
    ''' second page through PrintEvalPg2.
    ''' </summary>
    Private Sub PrintBackPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintBackPageToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Data has changed. You must save before you print.", CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, MsgBoxStyle), "BELREBEX") = MsgBoxResult.Ok Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertEvaluation()
                Else
                    UpdateEvaluation()
                End If
                DataHasChanged = False
                PrintEvalPg2()
            End If
        Else
            PrintEvalPg2()
        End If
    End Sub

    ''' <summary>
    ''' The save prompt is optional. Yes or No, the form then resets to a new evaluation.
    ''' </summary>
    Private Sub NewEvaluationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewEvaluationToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Do you want to save before creating a new Eval?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "BELREBEX") = MsgBoxResult.Yes Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertEvaluation()
                Else
                    UpdateEvaluation()
                End If
                DataHasChanged = False
            End If

        End If
        ' ScreenAction is set to "Create" before reloading, so the next save inserts a new record
        ' instead of updating the old one.
        My.Settings.ScreenAction = "Create"


        ' NF_Main's report id "0" and type "Eval" are set before ClearEval and NF_Eval_Load run,
        ' so the reload sees a new, unsaved evaluation.
        NF_Main.tbRptId.Text = "0"
        NF_Main.tbRptType.Text = "Eval"
        ClearEval()
        NF_Eval_Load(sender, e)
        Me.Activate()
    End Sub

    Private Sub SpellCheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpellCheckToolStripMenuItem.Click
        ' spellWorking is cleared first, and the completion message appears only if it is True
        ' after all four checks.
        spellWorking = False
        If MsgBox("Initiating Spell Check, minimize open applications to see the Speck Check Diologue", CType(MsgBoxStyle.OkCancel + MsgBoxStyle.Information, MsgBoxStyle), "BELREBEX") = MsgBoxResult.Ok Then
            Me.Cursor = Cursors.WaitCursor
            ' The form is hidden during the checks and shown again afterwards. The four text boxes
            ' are checked in turn.
            Me.Visible = False
            SpellCheck(tbEAchievements)
            SpellCheck(tbEDuties)
            SpellCheck(tbEComments)
            SpellCheck(tbEQualifications)
            Me.Visible = True
            Me.Cursor = Cursors.Default
            If spellWorking = True Then
                MsgBox("Spell Check Completed", MsgBoxStyle.Information, "BELREBEX Spell Check")
            End If
            ' The flag is set whenever the check ran, since corrections cannot be told apart from
            ' no change here.
            DataHasChanged = True

        End If
    End Sub

    Private Sub PrintSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintSetupToolStripMenuItem.Click
        ' The dialog is handed EvalPrinterSettings directly, and its result is not examined.
        Dim pDialog As New PrintDialog With {.PrinterSettings = EvalPrinterSettings}
        pDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Acts only when ActiveControl is a TextBox. The selection is copied, then removed by
    ''' rebuilding the text.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        Clipboard.SetDataObject(CType(ActiveControl, TextBox).SelectedText)
        Dim tempLine = CType(ActiveControl, TextBox).Text
        Dim tempPos = CType(ActiveControl, TextBox).SelectionStart
        Dim tempLength = CType(ActiveControl, TextBox).SelectedText.Length
        ' String.Remove(start, length) drops the selection: "ABCDEF" with start 2 and length 3
        ' becomes "ABF".
        tempLine = tempLine.Remove(tempPos, tempLength)
        ' Mono throws replacing the text under a selection over scrolled lines, so the selection goes first.
        CType(ActiveControl, TextBox).SelectionLength = 0
        ActiveControl.Text = tempLine
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        ' Only the selected text is copied. Other controls are ignored by the TypeOf guard.
        Clipboard.SetDataObject(CType(ActiveControl, TextBox).SelectedText)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        Dim iData As IDataObject = Clipboard.GetDataObject()

        ' Only text-format clipboard data is pasted. It replaces the current selection, or is
        ' inserted at the caret when nothing is selected.
        If iData.GetDataPresent(DataFormats.Text) Then
            CType(ActiveControl, TextBox).SelectedText = CStr(iData.GetData(DataFormats.Text))
        End If
    End Sub

    ''' <summary>
    ''' Removes the selection without touching the clipboard, in a TextBox only.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        Dim tempLine = CType(ActiveControl, TextBox).Text
        Dim tempPos = CType(ActiveControl, TextBox).SelectionStart
        Dim tempLength = CType(ActiveControl, TextBox).SelectedText.Length
        ' Removes the selection the same way as CutToolStripMenuItem_Click, with no clipboard
        ' write.
        tempLine = tempLine.Remove(tempPos, tempLength)
        ' Mono throws replacing the text under a selection over scrolled lines, so the selection goes first.
        CType(ActiveControl, TextBox).SelectionLength = 0
        ActiveControl.Text = tempLine
    End Sub

    Private Sub InternetHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InternetHelpToolStripMenuItem.Click
        ' Help is handed to the shared ProceduresModule procedure.
        ProceduresModule.HelpToolStripMenuItem_Click()
    End Sub

    ''' <summary>
    ''' Typing marks the form dirty, and Leave upper-cases the trimmed text, matching the address
    ''' fields.
    ''' </summary>
    Private Sub CoEDateCounseled_TextChanged(sender As Object, e As EventArgs) Handles coEDateCounseled.TextChanged
        DataHasChanged = True

    End Sub
    Private Sub CoEDateCounseled_Leave(sender As Object, e As EventArgs) Handles coEDateCounseled.Leave
        coEDateCounseled.Text = UCase(Trim(coEDateCounseled.Text))
    End Sub
    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
End Class
