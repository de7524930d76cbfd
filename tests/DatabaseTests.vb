Public Class DatabaseTests

    <Fact>
    Public Sub CreateDatabaseMakesANewOneFromTheEmptyDatabaseAndOpensIt()
        Dim path = NewPath()
        Ui.Run(Sub()
                   My.Settings.DBPath = Nothing
                   NF_Main.Show()
                   Ui.Answer(path)
                   NF_Main.CreateDatabaseToolStripMenuItem.PerformClick()
                   Assert.True(IO.File.Exists(path))
                   Assert.Equal(path, My.Settings.DBPath)
                   Assert.Equal(1, NF_Main.tvFolders.Nodes.Count)
                   Assert.True(NF_Main.AddEval.Enabled)
                   NF_Main.Close()
               End Sub)
    End Sub

End Class
