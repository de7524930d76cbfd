''' <summary>
''' Fills the version label with the version setting and its date, fills the mission label from
''' settings, and closes on OK.
''' </summary>
Public Class NF_About

    Private Sub NF_About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & My.Settings.AppVersion & "   " & My.Settings.AppVersionDte
        lblMission.Text = My.Settings.ObnoriaMission
    End Sub

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
