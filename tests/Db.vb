''' <summary>Fresh copies of the program's empty database for the tests.</summary>
Public Module Db
    Private ReadOnly output As String = AppDomain.CurrentDomain.BaseDirectory

    Public Function NewDatabase() As String
        Dim path = NewPath()
        IO.File.Copy(IO.Path.Combine(output, "Data", "NF98A_Empty.accdb"), path)
        Return path
    End Function

    ''' <summary>
    ''' A path for a database that does not exist yet. The test host's folder, the program's folder
    ''' for Application.StartupPath, gets the Data folder that the program ships beside it.
    ''' </summary>
    Public Function NewPath() As String
        Dim shipped = IO.Path.Combine(Application.StartupPath, "Data")
        If Not IO.Directory.Exists(shipped) Then
            IO.Directory.CreateDirectory(shipped)
            For Each f In IO.Directory.GetFiles(IO.Path.Combine(output, "Data"))
                IO.File.Copy(f, IO.Path.Combine(shipped, IO.Path.GetFileName(f)), True)
            Next
        End If
        Return IO.Path.Combine(IO.Path.GetTempPath(), "belrebex-" & Guid.NewGuid().ToString("N") & ".accdb")
    End Function
End Module
