''' <summary>
''' Checks start-up against My.Settings.DBPath. A path that is saved and reloaded opens in NF_Main
''' with one root folder, and a file exists at DBACCDBPathRef joined with DBACCDBPathDte. A path to
''' a missing file, once OK is given to the message, is cleared and leaves the tree empty.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartReopensTheLastDatabaseOrStartsEmpty()
        Dim path = NewDatabase()
        Ui.Run(Sub()
                   ' The program saves its settings at exit and reads them at the next start.
                   My.Settings.DBPath = path
                   My.Settings.Save()
                   My.Settings.Reload()
                   NF_Main.Show()
                   Assert.Equal(path, NF_Main.tbxDBPath.Text)
                   Assert.Equal(1, NF_Main.tvFolders.Nodes.Count)
                   Assert.True(IO.File.Exists(My.Settings.DBACCDBPathRef & My.Settings.DBACCDBPathDte))
                   NF_Main.Close()
                   My.Settings.DBPath = path & ".missing"
                   Ui.Answer("OK")
                   NF_Main.Show()
                   Assert.Equal("", My.Settings.DBPath & "")
                   Assert.Equal(0, NF_Main.tvFolders.Nodes.Count)
                   NF_Main.Close()
               End Sub)
    End Sub

End Class
