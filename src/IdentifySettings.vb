' Copies a reference Access database from the executable's Data folder into a per-user application
' data folder, and builds OLE DB connection string builders from paths held in My.Settings. The
' builders carry only a Data Source until AddDBProvider adds the provider, which ValidDBPath does
' before test-opening the main database. SetupTheReferenceDatabases sets DBACCDBPathRef, so it
' must run before AddDataSourceDBPathDte reads that setting.
Imports System.Data.OleDb

Module IdentifySettings

    Public Sub SetupTheReferenceDatabases()

        Dim TWPathRef As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Application.CompanyName, Application.ProductName, "Data")

        My.Settings.DBACCDBPathRef = TWPathRef


        If Not IO.Directory.Exists(My.Settings.DBACCDBPathRef) Then IO.Directory.CreateDirectory(My.Settings.DBACCDBPathRef)
        With My.Settings
            Dim TWPathExe As String = IO.Path.Combine(Environment.CurrentDirectory, "Data")
            ' The file-name setting is joined by plain concatenation, not Path.Combine, so it
            ' needs its own leading separator to land inside the Data folder.
            Dim DBPath As String = TWPathExe & .DBACCDBPathDte
            Dim DBPath_Ref As String = .DBACCDBPathRef & .DBACCDBPathDte
            ' Copies when the reference copy is missing or the shipped file is newer; a missing
            ' source reports an early fixed time, so it never counts as newer.
            If Not IO.File.Exists(DBPath_Ref) _
            OrElse IO.File.GetLastWriteTime(DBPath) > IO.File.GetLastWriteTime(DBPath_Ref) Then
                Try
                    IO.File.Copy(DBPath, DBPath_Ref, True)  ''--- Path to the Local app drive
                    ' The copy can keep the source's read-only flag, which would block later
                    ' writes to the per-user database.
                    IO.File.SetAttributes(DBPath_Ref, IO.File.GetAttributes(DBPath_Ref) And Not IO.FileAttributes.ReadOnly)
                Catch access As UnauthorizedAccessException
                    MsgBox("No Access to write to Folder", MsgBoxStyle.Exclamation, "Error Copying Reference Tables")
                Catch longerr As IO.PathTooLongException
                    MsgBox("Path too long", MsgBoxStyle.Exclamation, "Error Copying Reference Tables")
                Catch exNotSupportedexception As NotSupportedException
                    MsgBox(exNotSupportedexception.Message, MsgBoxStyle.Exclamation, "Error Copying Reference Tables")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error Copying Reference Tables")
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each builder holds only Data Source; callers must add the provider before opening.
    ''' </summary>
    ReadOnly Property AddDataDBImportPath() As OleDbConnectionStringBuilder
        Get
            Dim builder As String = "Data Source=" & My.Settings.DBImportPath
            Return New OleDbConnectionStringBuilder With {
                .ConnectionString = builder
                }
        End Get
    End Property

    ReadOnly Property AddDataDBPath(dbpath As String) As OleDbConnectionStringBuilder
        Get
            Dim builder As String = "Data Source=" & dbpath
            Return New OleDbConnectionStringBuilder With {
                .ConnectionString = builder
                }
        End Get
    End Property

    ReadOnly Property AddDataSourceDBPath() As OleDbConnectionStringBuilder
        Get
            Dim builder As String = "Data Source=" & My.Settings.DBPath
            Return New OleDbConnectionStringBuilder With {
                .ConnectionString = builder
                }
        End Get
    End Property

    ReadOnly Property AddDataSourceDBPathDte() As OleDbConnectionStringBuilder
        Get
            Dim builder As String = "Data Source=" & My.Settings.DBACCDBPathRef & My.Settings.DBACCDBPathDte
            Return New OleDbConnectionStringBuilder With {
                .ConnectionString = builder
                }
        End Get
    End Property

    Public Sub AddDBProvider(theBuilder As OleDbConnectionStringBuilder)
        theBuilder.Add("Provider", My.Settings.DBProvider)
    End Sub

    ReadOnly Property ValidDBPath() As Boolean
        Get

            Dim dbBuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath
            AddDBProvider(dbBuilder)

            Dim conn As New OleDbConnection(dbBuilder.ConnectionString & ";OLE DB Services=-1")
            Try
                conn.Open()
                Return True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error on Database Path")
                ' Clearing the path means a bad location is not reused; the caller only sees
                ' False.
                My.Settings.DBPath = vbNullString
                Return False
            Finally
                ' Finally also runs after Return True, so the test connection is closed on both
                ' outcomes.
                conn.Close()
                conn.Dispose()
            End Try

        End Get
    End Property

End Module
