''' <summary>Fresh copies of the program's empty database for the tests.</summary>
Public Module Db
    Public Function NewDatabase() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "belrebex-" & Guid.NewGuid().ToString("N") & ".accdb")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "NF98A_Empty.accdb"), path)
        Return path
    End Function
End Module
