Module PerDateControllerModule

    ''' <summary>
    ''' Fills the grid with every period date, sorted by grade, then class, then date, although each
    ''' row shows class first, then grade, then date.
    ''' </summary>
    Public Sub PopulatePerDate()
        Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(MyConnectionBuilder)
        Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)

        Try
            oledbConn.Open()
        Catch ex As System.InvalidOperationException
            oledbConn.Close()
            oledbConn.Dispose()
            dbType = Nothing
            Exit Sub
        End Try

        Dim oledbCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        oledbCmd.Connection = oledbConn
        oledbCmd.CommandText = "Select * from PerDates order by pergrade, perclass, perdate"
        Dim oledbRdr As OleDb.OleDbDataReader = Nothing
        ' The reader is closed even if reading stops partway, and the grid then keeps the rows
        ' added so far.
        Try
        oledbRdr = oledbCmd.ExecuteReader

        NF_PerDate.DataGridView1.Rows.Clear()
        Dim sDef() As String
        Do While oledbRdr.Read
            sDef = New String() {oledbRdr("PerCLASS"), oledbRdr("PerGRADE"), oledbRdr("PerDATE")}
            NF_PerDate.DataGridView1.Rows.Add(sDef)
        Loop

        Finally
            If oledbRdr IsNot Nothing Then
                oledbRdr.Close()
                oledbRdr.Dispose()
            End If

            oledbConn.Close()
            oledbConn.Dispose()
        End Try
    End Sub

    Public Sub PopulatePDClass()
        NF_PerDate.cboPClass.Items.Clear()
        NF_PerDate.cboPClass.Items.Add("Active")
        NF_PerDate.cboPClass.Items.Add("Reserve")
        NF_PerDate.cboPClass.Items.Add("FTS")

    End Sub

    Public Sub InsertPerDate()
        Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(MyConnectionBuilder)
        Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)

        oledbConn.Open()
        Try

        Dim oledbCmd As New OleDb.OleDbCommand("INSERT into PerDates (PerCLASS, PerGRADE, PerDATE) VALUES (?, ?, ?) ", oledbConn)
        oledbCmd.Parameters.Clear()
        ' Any class text other than Active or Reserve, including an empty box, is stored as T.
        If NF_PerDate.cboPClass.Text = "Active" Then
            oledbCmd.Parameters.AddWithValue("PerCLASS", "A")
        ElseIf NF_PerDate.cboPClass.Text = "Reserve" Then
            oledbCmd.Parameters.AddWithValue("PerCLASS", "I")
        ElseIf NF_PerDate.cboPClass.Text = "FTS" Then
            oledbCmd.Parameters.AddWithValue("PerCLASS", "T")
        Else
            oledbCmd.Parameters.AddWithValue("PerCLASS", "T")
        End If
        ' Grade and date are stored upper-cased, so "e5" is saved as "E5".
        oledbCmd.Parameters.AddWithValue("PerGRADE", NF_PerDate.cboPGrade.Text.ToUpper)
        oledbCmd.Parameters.AddWithValue("PerDATE", NF_PerDate.cboPDate.Text.ToUpper)
        oledbCmd.ExecuteNonQuery()

        Finally
            ' The connection is closed even when the insert fails, and the exception still reaches
            ' the caller.
            oledbConn.Close()
            oledbConn.Dispose()
        End Try
    End Sub

    Public Sub PopulatePDGrade()
        Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(MyConnectionBuilder)
        Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)

        ' opened records whether Open succeeded. Any exception from Open leaves it False, so
        ' Finally disposes the connection and skips the query while that exception continues; only
        ' InvalidOperationException is swallowed.
        Dim opened As Boolean = False
        Try
            oledbConn.Open()
            opened = True
        Catch ex As System.InvalidOperationException
            dbType = Nothing
        Finally
            ' The list is skipped only when the database did not open.
            If Not opened Then
                oledbConn.Close()
                oledbConn.Dispose()
                oledbConn = Nothing
            End If
            If oledbConn IsNot Nothing Then
                Dim oledbCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
                oledbCmd.Connection = oledbConn
                ' Each grade appears once; DISTINCT alone sets no order, so the combo box follows
                ' whatever order the database returns.
                oledbCmd.CommandText = "Select distinct PerGrade from PerDates"
                Dim oledbRdr As OleDb.OleDbDataReader = oledbCmd.ExecuteReader

                NF_PerDate.cboPGrade.Items.Clear()
                Do While oledbRdr.Read
                    NF_PerDate.cboPGrade.Items.Add(oledbRdr("PerGrade"))
                Loop

                oledbRdr.Close()
                oledbRdr.Dispose()

                oledbConn.Close()
                oledbConn.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same open-or-exit pattern as PopulatePerDate and fills cboPDate with each
    ''' distinct date.
    ''' </summary>
    Public Sub PopulatePDDate()

        Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(MyConnectionBuilder)
        Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)

        Try
            oledbConn.Open()
        Catch ex As System.InvalidOperationException
            oledbConn.Close()
            oledbConn.Dispose()
            dbType = Nothing
            Exit Sub
        End Try

        Dim oledbCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        oledbCmd.Connection = oledbConn
        oledbCmd.CommandText = "Select distinct PerDate from PerDates"

        Dim oledbRdr As OleDb.OleDbDataReader = oledbCmd.ExecuteReader

        NF_PerDate.cboPDate.Items.Clear()
        Do While oledbRdr.Read
            NF_PerDate.cboPDate.Items.Add(oledbRdr("PerDate"))
        Loop

        oledbRdr.Close()
        oledbRdr.Dispose()

        oledbConn.Close()
    End Sub

    Public Sub UpdatePerData()
        'update the PerDates table with the entered period date
        Dim sPClass As String = Nothing

        ' Class text outside the three names leaves sPClass as Nothing.
        Select Case NF_PerDate.tbPClass.Text
            Case "Active"
                sPClass = "A"
            Case "Reserve"
                sPClass = "I"
            Case "FTS"
                sPClass = "T"
        End Select

        Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(MyConnectionBuilder)
        Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
        oledbConn.Open()
        ' Every row with the given class code and grade gets the new date, so Active with grade E5
        ' updates all A/E5 rows at once.
        Dim oledbCmd As New OleDb.OleDbCommand("UPDATE PerDates SET PerDate = ? WHERE PerCLASS = ? and PerGRADE = ? ", oledbConn)
        oledbCmd.Parameters.Clear()
        ' The date is trimmed and upper-cased, but the grade is only trimmed, so it must match the
        ' stored case exactly.
        oledbCmd.Parameters.AddWithValue("PerDate", Trim(NF_PerDate.tbPDate.Text.ToUpper))
        oledbCmd.Parameters.AddWithValue("PerCLASS", sPClass)
        oledbCmd.Parameters.AddWithValue("PerGRADE", Trim(NF_PerDate.tbPGrade.Text))
        oledbCmd.ExecuteNonQuery()

        oledbConn.Close()
        oledbConn.Dispose()
    End Sub

    ''' <summary>
    ''' A row must match all three values exactly as stored, so class is passed as its stored code,
    ''' and every duplicate row that matches is removed.
    ''' </summary>
    Public Sub DeletePerData(ByVal sClass As String, ByVal sGrade As String, ByVal sDate As String)
        Dim MyConnectionBuilder As System.Data.OleDb.OleDbConnectionStringBuilder = IdentifySettings.AddDataSourceDBPathDte
        IdentifySettings.AddDBProvider(MyConnectionBuilder)
        Dim oledbConn As New OleDb.OleDbConnection(MyConnectionBuilder.ConnectionString)
        oledbConn.Open()

        Dim oledbCmd As New OleDb.OleDbCommand("DELETE from PerDates WHERE PerCLASS = ? and PerGRADE = ? and PerDate = ? ", oledbConn)
        oledbCmd.Parameters.Clear()
        oledbCmd.Parameters.AddWithValue("PerCLASS", sClass)
        oledbCmd.Parameters.AddWithValue("PerGRADE", sGrade)
        oledbCmd.Parameters.AddWithValue("PerDate", sDate)
        oledbCmd.ExecuteNonQuery()

        oledbConn.Close()
        oledbConn.Dispose()
    End Sub

End Module
