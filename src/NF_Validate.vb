''' <summary>
''' Validates either one report, using the main form's report id and type, or a folder, then lets
''' the user print the results or close the form.
''' </summary>
Public Class NF_Validate

    Private Sub CmdStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdStart.Click
        tbErrors.Text = "No"
        tbProblems.Text = Nothing
        Me.Cursor = Cursors.WaitCursor

        ' The comparison is exact and case-sensitive, so any other text, including empty, runs
        ' folder validation.
        If tbValidType.Text = "Report" Then
            ValidationModule.NF_ValidateReport(My.Forms.NF_Main.tbRptId.Text, My.Forms.NF_Main.tbRptType.Text)
        Else
            ValidationModule.NF_ValidateFolder()
        End If

        Me.Cursor = Cursors.Default
        ' Printing is enabled only once a validation has run.
        cmdPrint.Enabled = True
    End Sub

    Private Sub CmdDone_Click(sender As System.Object, e As System.EventArgs) Handles cmdDone.Click
        Me.Visible = False
        Me.Close()
    End Sub

    Private Sub CmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        PrintModule.PrintValidation()
    End Sub

End Class
