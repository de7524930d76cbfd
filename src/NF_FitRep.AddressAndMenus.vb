' Event handlers for the address block, statement checkboxes, date pickers, comment pitch and menu
' commands of the NF_FitRep form. Edits set DataHasChanged. Leave handlers tidy the field text and
' then rebuild tbFRSAddress by passing the address, state, zip, phone and DSN fields to
' CombineAddressStr. The save, print, validate and new-report commands check DataHasChanged and
' use My.Settings.ScreenAction to choose InsertFitRep or UpdateFitRep before going on, then clear
' the flag. The cut, copy, paste and delete commands act only when the active control is a
' TextBox.
Imports System.Text.RegularExpressions

Partial Public Class NF_FitRep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both the typed text and the list selection (index and trimmed item) go into the combined
    ''' address, so a typed value that matches no list item still passes its SelectedIndex along.
    ''' </summary>
    Private Sub CoCRSState_Leave(sender As Object, e As EventArgs) Handles coFRSState.Leave
        DataHasChanged = True
        ' Empty text stays empty; otherwise surrounding spaces go and the text is uppercased, so "
        ' ca " becomes "CA".
        coFRSState.Text = If(coFRSState.Text = "", "", UCase(Trim(coFRSState.Text)))
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex,
                                              Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)
    End Sub

    ''' <summary>
    ''' This also fires when the Leave handler below rewrites the zip text, so that normalisation
    ''' marks the form as changed too.
    ''' </summary>
    Private Sub MbERSZipCd_TextChanged(sender As Object, e As EventArgs) Handles mbFRSZipCd.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbERSZipCd_Leave(sender As Object, e As EventArgs) Handles mbFRSZipCd.Leave
        If Trim(mbFRSZipCd.Text) IsNot "" Then
            ' Inner spaces are removed before the length check, so "12345 6789" becomes
            ' "123456789".
            mbFRSZipCd.Text = mbFRSZipCd.Text.Replace(" ", "")
            ' Case 9, 5 comes before Case Is > 5, so nine-digit and five-digit codes are kept as
            ' they are. Six to eight characters are cut to the first five, so "1234567" gives
            ' "12345". Anything shorter than five is cleared, so "123" gives "".
            Select Case Len(Trim(mbFRSZipCd.Text))
                Case 9, 5
                Case Is > 5
                    mbFRSZipCd.Text = Mid(mbFRSZipCd.Text, 1, 5)
                Case Else
                    mbFRSZipCd.Text = ""
            End Select
        End If
        ' The combined address is rebuilt on every leave, even when the zip is blank or was just
        ' cleared.
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex,
                                              Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)
    End Sub

    Private Sub MbfrsPhone_TextChanged(sender As Object, e As EventArgs) Handles mbFRSPhone.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbfrsPhone_Leave(sender As Object, e As EventArgs) Handles mbFRSPhone.Leave
        ' The label is shown only for non-blank text that is not exactly ten digits. A nine-digit
        ' entry shows it, and blank text hides it. The match has a 100 ms timeout, so a slow match
        ' throws instead of hanging the UI.
        lblBlock51Phone.Visible = (Trim(mbFRSPhone.Text) <> "") AndAlso (Not Regex.IsMatch(mbFRSPhone.Text, "^\d{10}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)))
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex,
                                              Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)

    End Sub

    Private Sub MbfrsDSN_TextChanged(sender As Object, e As EventArgs) Handles mbFRSDSN.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbfrsDSN_Leave(sender As Object, e As EventArgs) Handles mbFRSDSN.Leave
        ' Same rule as the phone label, but with exactly seven digits, so a ten-digit entry here
        ' shows the label.
        lblBlock51DSN.Visible = (Trim(mbFRSDSN.Text) <> "") AndAlso (Not Regex.IsMatch(mbFRSDSN.Text, "^\d{7}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)))
        tbFRSAddress.Text = CombineAddressStr(tbFRSAddress1.Text, tbFRSAddress2.Text, tbFRSCity.Text, coFRSState.SelectedIndex,
                                              Trim(coFRSState.SelectedItem), Trim(mbFRSZipCd.Text), mbFRSPhone.Text, mbFRSDSN.Text)

    End Sub

    ''' <summary>
    ''' The No and Yes boxes exclude each other. Clicking one unchecks the other, so at most one is
    ''' ticked, although clicking a ticked box can leave both clear.
    ''' </summary>
    Private Sub CbFStatementNo_Click(sender As Object, e As EventArgs) Handles cbFStatementNo.Click
        DataHasChanged = True
        cbFStatementYes.Checked = False
    End Sub

    Private Sub CbFStatementYes_Click(sender As Object, e As EventArgs) Handles cbFStatementYes.Click
        DataHasChanged = True
        cbFStatementNo.Checked = False
    End Sub

    Private Sub TbFRSInfo_Leave(sender As Object, e As EventArgs) Handles tbFRSInfo.Leave
        ' Trimmed and uppercased, then cut to at most 71 characters. Mid returns the whole string
        ' when it is shorter.
        tbFRSInfo.Text = Mid(tbFRSInfo.Text.Trim.ToUpper, 1, 71)
    End Sub

    Private Sub TbFRSInfo_TextChanged(sender As Object, e As EventArgs) Handles tbFRSInfo.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' ScreenAction "Create" inserts a new record. Any other value updates the existing one. The
    ''' dirty flag is cleared once the call returns.
    ''' </summary>
    Private Sub SaveFitRepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFitRepToolStripMenuItem.Click
        If My.Settings.ScreenAction = "Create" Then
            InsertFitRep()
        Else
            UpdateFitRep()
        End If
        DataHasChanged = False
    End Sub

    Private Sub AboutBelreBexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutBelreBexToolStripMenuItem.Click
        NF_About.Show()
    End Sub

    ''' <summary>
    ''' The check state is toggled here in code. Turning the option off passes 0 to
    ''' UpdateFolderAutoSummary, and turning it on passes -1.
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
    ''' Printing needs saved data. Cancel skips both the save and the print. OK saves using the same
    ''' Insert/Update rule, clears the flag and prints.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Data has changed. You must save before you print.", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "BELREBEX") = MsgBoxResult.Ok Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertFitRep()
                Else
                    UpdateFitRep()
                End If
                DataHasChanged = False
                PrintFitRep()
            End If
        Else
            PrintFitRep()
        End If
    End Sub

    ''' <summary>
    ''' Any change switches the display pattern to two-digit year, abbreviated month name and
    ''' two-digit day.
    ''' </summary>
    Private Sub DteFDateReported_ValueChanged(sender As Object, e As EventArgs) Handles dteFDateReported.ValueChanged
        DataHasChanged = True
        dteFDateReported.CustomFormat = "yyMMMdd"
    End Sub

    Private Sub DteFFromDate_ValueChanged(sender As Object, e As EventArgs) Handles dteFFromDate.ValueChanged
        DataHasChanged = True
        dteFFromDate.CustomFormat = "yyMMMdd"
    End Sub

    Private Sub DteFToDate_ValueChanged(sender As Object, e As EventArgs) Handles dteFToDate.ValueChanged
        DataHasChanged = True
        dteFToDate.CustomFormat = "yyMMMdd"
    End Sub

    ''' <summary>
    ''' Index 0 selects 12 pt Courier New in a 925×330 box. Any other index, including -1 with
    ''' nothing selected, gives 14 pt in a 920×390 box. The comments Leave handler then runs again
    ''' so its processing applies at the new pitch.
    ''' </summary>
    Private Sub CofCommentsPitch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coFCommentsPitch.SelectedIndexChanged
        Dim commentsFont As New Font("Courier New", 14)
        Dim commentsWidth As Integer = 920
        Dim commentsHeight As Integer = 390
        If coFCommentsPitch.SelectedIndex = 0 Then
            commentsFont = New Font("Courier New", 12)
            commentsWidth = 925
            commentsHeight = 330
        End If
        tbFComments.Font = commentsFont
        tbFComments.Size = New Size(commentsWidth, commentsHeight)
        tbFComments.Refresh()
        TbFComments_Leave(sender, e)
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' Unlike printing, answering No here neither saves nor opens validation. Yes saves, clears the
    ''' flag and shows NF_Validate with its type set to "Report".
    ''' </summary>
    Private Sub ValidateReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidateReportToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Do you want to save changed data before Validation?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "BELREBEX") = MsgBoxResult.Yes Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertFitRep()
                Else
                    UpdateFitRep()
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
    ''' Same save-before-print rule as the full print, but only the first page is printed.
    ''' </summary>
    Private Sub PrintFrontPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintFrontPageToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Data has changed. You must save before you print.", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "BELREBEX") = MsgBoxResult.Ok Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertFitRep()
                Else
                    UpdateFitRep()
                End If
                DataHasChanged = False
                PrintFitRepPg1()
            End If
        Else
            PrintFitRepPg1()
        End If
    End Sub

    ''' <summary>
    ''' Same save-before-print rule, printing only the second page.
    ''' </summary>
    Private Sub PrintBackPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintBackPageToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Data has changed. You must save before you print.", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "BELREBEX") = MsgBoxResult.Ok Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertFitRep()
                Else
                    UpdateFitRep()
                End If
                DataHasChanged = False
                PrintFitRepPg2()
            End If
        Else
            PrintFitRepPg2()
        End If


    End Sub

    ''' <summary>
    ''' The save prompt is only an offer. Whatever the answer, the form is reset afterwards, so
    ''' answering No drops the unsaved edits.
    ''' </summary>
    Private Sub NewFitRepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewFitRepToolStripMenuItem.Click
        If DataHasChanged = True Then
            If MsgBox("Do you want to save before creating a new FitRep?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "BELREBEX") = MsgBoxResult.Yes Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertFitRep()
                Else
                    UpdateFitRep()
                End If
                DataHasChanged = False
            End If
        End If

        ' Create mode, report id "0" and type "FitRep" are set before ClearFitRep and the load
        ' handler run, so both see new-report values. Later saves then go through InsertFitRep.
        My.Settings.ScreenAction = "Create"
        NF_Main.tbRptId.Text = "0"
        NF_Main.tbRptType.Text = "FitRep"
        ClearFitRep()
        NF_FitRep_Load(sender, e)
        Activate()
    End Sub

    Private Sub SpellCheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpellCheckToolStripMenuItem.Click
        ' The flag is reset so the completion message shows only if spellWorking has become True
        ' during the three checks below.
        spellWorking = False
        If MsgBox("Initiating Spell Check, minimize open applications to see the Speck Check Diologue", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "BELREBEX") = MsgBoxResult.Ok Then
            Cursor = Cursors.WaitCursor
            ' The form stays hidden while the three text boxes are checked in order: achievements,
            ' duties, then comments.
            Visible = False
            SpellCheck(tbFAchievements)
            SpellCheck(tbFDuties)
            SpellCheck(tbFComments)
            Visible = True
            Cursor = Cursors.Default
            If spellWorking Then
                MsgBox("Spell Check Completed", MsgBoxStyle.Information, "BELREBEX Spell Check")
            End If
            ' The form is marked changed whenever the check was started, whether or not any word
            ' was corrected.
            DataHasChanged = True
        End If
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        ' Copy the selected text to the clipboard and delete it
        Clipboard.SetDataObject(CType(ActiveControl, TextBox).SelectedText)
        ' With an empty selection, Remove leaves the text unchanged.
        Dim tsString As String = CType(ActiveControl, TextBox).Text
        Dim tnStart As Integer = CType(ActiveControl, TextBox).SelectionStart
        Dim tnLength As Integer = CType(ActiveControl, TextBox).SelectedText.Length
        ' Remove cuts the selected run at its start, so "ABCDEF" with start 2 and length 3 becomes
        ' "ABF".
        tsString = tsString.Remove(tnStart, tnLength)
        ' Mono throws replacing the text under a selection over scrolled lines, so the selection goes first.
        CType(ActiveControl, TextBox).SelectionLength = 0
        ActiveControl.Text = tsString
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        ' Copy the selected text to the clipboard
        Clipboard.SetDataObject(CType(ActiveControl, TextBox).SelectedText)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        ' Paste the clipboard text over the selection of the active control
        Dim iData As IDataObject = Clipboard.GetDataObject()
        ' Only text-format clipboard data is pasted. Other formats are ignored.
        If iData.GetDataPresent(DataFormats.Text) Then
            ' Assigning SelectedText replaces the selection. With nothing selected, it inserts the
            ' text at the caret.
            CType(ActiveControl, TextBox).SelectedText = CStr(iData.GetData(DataFormats.Text))
        End If
    End Sub

    ''' <summary>
    ''' Works like Cut but leaves the clipboard untouched.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        Dim tsString As String = CType(ActiveControl, TextBox).Text
        Dim tnStart As Integer = CType(ActiveControl, TextBox).SelectionStart
        Dim tnLength As Integer = CType(ActiveControl, TextBox).SelectedText.Length
        ' With start 1 and a selection of 2 in "WXYZ", the text becomes "WZ". A zero-length
        ' selection leaves the text unchanged.
        tsString = tsString.Remove(tnStart, tnLength)
        ' Mono throws replacing the text under a selection over scrolled lines, so the selection goes first.
        CType(ActiveControl, TextBox).SelectionLength = 0
        ActiveControl.Text = tsString
    End Sub

    Private Sub InternetHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InternetHelpToolStripMenuItem.Click
        ' Help is handled entirely by ProceduresModule, and no form state is passed to it.
        ProceduresModule.HelpToolStripMenuItem_Click()

    End Sub

    Private Sub CoFDateCounseled_Leave(sender As Object, e As EventArgs) Handles coFDateCounseled.Leave
        ' Only trimming and uppercasing happen here. The text is not checked as a date.
        coFDateCounseled.Text = coFDateCounseled.Text.Trim.ToUpper
    End Sub

    Private Sub CoFDateCounseled_TextChanged(sender As Object, e As EventArgs) Handles coFDateCounseled.TextChanged
        DataHasChanged = True
    End Sub



End Class
