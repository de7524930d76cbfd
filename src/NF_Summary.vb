' Maintains summary letter profiles. On load it fills the profile drop-down and puts the form in
' Insert mode. Choosing a profile reads its SUMMARY row into the check boxes and text fields and
' switches to Update mode. Save uses the shared My.Settings.ScreenAction flag to choose between
' inserting and replacing the record, then refreshes the drop-down.
Imports System.Data.OleDb

Public Class NF_Summary
    Private Sub CmdSCancel_Click(sender As Object, e As EventArgs) Handles cmdSCancel.Click
        ' The main form is shown again before this one closes, so the user gets back to it.
        NF_Main.Visible = True
        Me.Close()
    End Sub
    Private Sub CmdSPrint_Click(sender As Object, e As EventArgs) Handles CmdSPrint.Click
        PrintSummary()
        Me.Visible = False
        Me.Close()

    End Sub
    Private Sub CmdSSave_Click(sender As Object, e As EventArgs) Handles cmdSSave.Click
        ' After a successful insert the flag becomes Update, so saving a second time asks to
        ' replace the record instead of inserting it again.
        If My.Settings.ScreenAction = "Insert" Then
            SummaryControllerModule.InsertSummary()
            My.Settings.ScreenAction = "Update"
        ElseIf My.Settings.ScreenAction = "Update" Then
            Dim result As Integer = MsgBox("Record already exists. Replace?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "BELREBEX - Summary Letter Profile")
            ' Only OK replaces the stored record; Cancel leaves it as it is.
            If result = MsgBoxResult.Ok Then
                UpdateSummary()
            End If
        End If
        ' The drop-down is reloaded so that a newly saved profile name appears in the list.
        SummaryControllerModule.LoadSummaryDD()
    End Sub
    Private Sub NF_Summary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SummaryControllerModule.LoadSummaryDD()
        ' The form always starts in Insert mode; only picking an existing profile from the
        ' drop-down switches it to Update.
        My.Settings.ScreenAction = "Insert"
    End Sub
    Private Sub CboSProfile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSProfile.SelectedIndexChanged
        ' Load selected Summary Profile in the event of a drop-down click.

        '========================================================================
        'Prepare database and fill data edit box
        '========================================================================
        If Len(My.Settings.DBPath) > 0 Then
            ' With no database path set, nothing is read and the controls keep their current
            ' values.
            Dim dataSource = AddDataSourceDBPath()
            AddDBProvider(dataSource)
            Using connection As New OleDbConnection(dataSource.ConnectionString)
            connection.Open()

            ' fetch record
            Dim command As OleDbCommand = New OleDbCommand("SELECT * FROM SUMMARY WHERE ProfileName = @profileName;", connection)
            command.Parameters.Clear()
            ' OleDb binds parameters by position, so this single value fills the one placeholder.
            command.Parameters.AddWithValue("@profileName", CboSProfile.Text)
            Using reader As OleDbDataReader = command.ExecuteReader()
            ' If no row matches, the fields and mode stay unchanged; if several rows match, the
            ' last one read wins.
            While reader.Read
                If reader("OnTimeYes") Then
                    cbSOnTimeYes.CheckState = CheckState.Checked
                Else
                    cbSOnTimeYes.CheckState = CheckState.Unchecked
                End If
                If reader("OnTimeNo") Then
                    cbSOnTimeNo.CheckState = CheckState.Checked
                Else
                    cbSOnTimeNo.CheckState = CheckState.Unchecked
                End If
                tbSAddress.Text = reader("ISICAddress").ToString()
                tbSEMail.Text = reader("EMail").ToString()
                tbSPhone.Text = reader("Phone").ToString()
                My.Settings.ScreenAction = "Update"
            End While
            reader.Close()
            End Using

            ' CleanUp
            dataSource.Clear()
            connection.Close()
            End Using
        End If
    End Sub
End Class
