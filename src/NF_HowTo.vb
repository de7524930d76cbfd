''' <summary>
''' A dialog window whose OK button closes it with Me.Close.
''' </summary>
Public Class NF_HowTo

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
