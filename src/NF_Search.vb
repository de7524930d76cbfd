''' <summary>
''' Search dialog: the two criteria checkboxes are kept mutually exclusive, any change to either
''' clears the criteria text and restores the Find caption, and the Find button hands off to
''' ProceduresModule.Find_Report.
''' </summary>
Public Class NF_Search

    Private Sub CmdSCancel_Click(sender As Object, e As EventArgs) Handles cmdSCancel.Click
        Me.Close()
    End Sub

    Private Sub NF_Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tbSCriteria.Text = ""
        cmdSFind.Text = "Find"
        cbSName.Checked = False
        cbSSSN.Checked = False
    End Sub

    Private Sub CmdSFind_Click(sender As Object, e As EventArgs) Handles cmdSFind.Click
        ' With any caption other than Find, tbSRptId keeps its current value when Find_Report
        ' runs.
        If cmdSFind.Text = "Find" Then tbSRptId.Text = "0"
        ProceduresModule.Find_Report()
    End Sub

    Private Sub CbSName_CheckedChanged(sender As Object, e As EventArgs) Handles cbSName.CheckedChanged
        ResetFindString_Click()
    End Sub

    Private Sub CbSSSN_CheckedChanged(sender As Object, e As EventArgs) Handles cbSSSN.CheckedChanged
        ResetFindString_Click()
    End Sub

    Private Sub ResetFindString_Click()
        tbSCriteria.Text = ""
        cmdSFind.Text = "Find"
    End Sub

    Private Sub CbSName_Click(sender As Object, e As EventArgs) Handles cbSName.Click
        ' Unchecking the other box also raises its CheckedChanged, so the criteria are cleared
        ' again.
        cbSSSN.Checked = False
    End Sub

    Private Sub CbSSSN_Click(sender As Object, e As EventArgs) Handles cbSSSN.Click
        cbSName.Checked = False
    End Sub
End Class
