' Prints page 1 of a chief evaluation report onto a PrintPage event's drawing surface by reading
' one Reports row and drawing each of its fields at fixed page positions. NF_ChiefPage1Data first
' opens one connection to load the "Chief" performance grade entries into performBlockArray. It
' then opens a second connection, reads the row whose ReportId matches the text in
' NF_Main.tbRptId, and keeps that reader in the module field RS_NFRecords. The four trait
' predicates at the end read the same field while performBlockArray.Find runs, so they only work
' while the reader is on the fetched row and before the Finally block closes it.
Imports System.Data.OleDb

Partial Public Module PrintModule

#Region "EVAL Report Printing"

#Region "Fonts Used"
#Region "Times New Roman Fonts Used"
    '-----------
    ' Bold TNR
    '-----------
    '------------
    ' TNR Normal 
    '------------
#End Region

#Region "Central Font"
#End Region

#End Region

    '------------------------------------------------
    '
    ' This section loading the evaluation page 1
    '   with DATA
    '
    '------------------------------------------------
#Region "Evaluation Page 1"

    ''' <summary>
    ''' The report row being printed, which the trait predicates below read.
    ''' </summary>
    Private RS_NFRecords As OleDbDataReader

    ''' <summary>
    ''' Runs as a PrintPage handler and does nothing when the DBPath setting is empty. Text is drawn
    ''' at hard-coded x, y positions in the page units of ev.Graphics, so moving a field means
    ''' changing its pair of numbers here. It leaves ev.HasMorePages unchanged, so each call draws
    ''' one page.
    ''' </summary>
    Public Sub NF_ChiefPage1Data(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim CN_NFEvaluation_Database As OleDbConnectionStringBuilder
        Dim NavyFitnessConnection As OleDbConnection
        Dim NavyFitnessCommand As OleDbCommand

        ' Len returns 0 for both an empty setting and a Nothing setting, so either case skips all
        ' database work and drawing.
        If Len(My.Settings.DBPath) > 0 Then
            'Open The NAVY Fitness Report Database
            'Set up the CNNStrBldr for reports database
            CN_NFEvaluation_Database = IdentifySettings.AddDataSourceDBPathDte
            'Add the database provider
            IdentifySettings.AddDBProvider(CN_NFEvaluation_Database)
            'Create the actual database connection
            NavyFitnessConnection = New OleDbConnection(CN_NFEvaluation_Database.ConnectionString)
            'Establish connection
            NavyFitnessConnection.Open()

            ' Each entry returned for "Chief" is appended to performBlockArray. The trait
            ' predicates below later search this list by trait code and value to get the grade
            ' text, description and value printed in each performance block.
            For Each PRForm As PerformBlockClass In LoadPerformanceGrades("Chief", NavyFitnessConnection)
                performBlockArray.Add(PRForm)
            Next
            'Close connection to the Database
            NavyFitnessConnection.Close()
            ' The grade connection is closed here, before the report connection opens, so only one
            ' of the two connections is open at a time.
            NavyFitnessConnection.Dispose()

            'Establish the connection to the database
            CN_NFEvaluation_Database = IdentifySettings.AddDataSourceDBPath
            ' The report connection comes from AddDataSourceDBPath, a different builder from the
            ' AddDataSourceDBPathDte one used for the grade list above.
            IdentifySettings.AddDBProvider(CN_NFEvaluation_Database)
            NavyFitnessConnection = New OleDbConnection(CN_NFEvaluation_Database.ConnectionString)
            ' The Try starts after the connection object exists, so the Finally block can close
            ' and dispose it even when Open, the ReportId conversion or a drawing call throws.
            Try
            NavyFitnessConnection.Open()
            'Establish the SQL TEXT string
            NavyFitnessCommand = New OleDbCommand("Select * from Reports where ReportId = ? ", NavyFitnessConnection)
            'Select data in the record where the ReportId is the user selection
            NavyFitnessCommand.Parameters.Clear()
            ' CInt throws on text box content that is not a whole number, and that exception
            ' passes through the Finally block with nothing drawn. OleDb matches the single ?
            ' placeholder by position, so the parameter name only labels it.
            NavyFitnessCommand.Parameters.AddWithValue("ReportId", CInt(NF_Main.tbRptId.Text))
            ' The reader is stored in the module field rather than a local so that LeadFunct and
            ' the other predicates can read the current row's trait values. Find passes those
            ' predicates only the list item.
            RS_NFRecords = NavyFitnessCommand.ExecuteReader
            ' This new instance is never drawn, because each performance block replaces thisPBC
            ' with the Find result before reading it.
            Dim thisPBC As New PerformBlockClass
            ' When no report matches, none of the fields below are drawn. When a report matches,
            ' only its first row is read.
            If RS_NFRecords.HasRows Then
                RS_NFRecords.Read()

                If CBool(RS_NFRecords.Item("isValidated")) = False Then
                End If


                '
                ' This is the layout of the evaluation form page 1
                '
                '=================
                ' NAME RANK 
                '=================
                Dim TempStr As String = CombineNameFields(RS_NFRecords.Item("FirstName"), RS_NFRecords.Item("MI"), RS_NFRecords.Item("LastName"), RS_NFRecords.Item("Suffix"))
                If Not TempStr Is "" Then
                    ' CombineNameFields joins first name, middle initial, last name and suffix.
                    ' Left then cuts the result to 27 characters to fit the box, so a 30-character
                    ' name prints only its first 27. A name that is blank after Trim is not drawn.
                    If Len(Trim(TempStr)) > 0 Then ev.Graphics.DrawString(Left(TempStr, 27), UseCNFont12, Brushes.Black, 29, 46, New StringFormat)
                End If
                '============
                ' RATE
                '============
                If Not IsDBNull(RS_NFRecords.Item("rate")) Then
                    ' Rate, designator and SSN share the name's baseline at y = 46 and are placed
                    ' at increasing x positions. Each one is skipped when its column is DBNull.
                    ev.Graphics.DrawString(RS_NFRecords.Item("rate"), UseCNFont12, Brushes.Black, 407, 46, New StringFormat)
                End If
                '==================
                ' Designator
                '==================
                If Not IsDBNull(RS_NFRecords.Item("desig")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("Desig"), UseCNFont12, Brushes.Black, 498, 46, New StringFormat)
                End If
                '====================
                ' SSN #
                '====================
                If Not IsDBNull(RS_NFRecords.Item("SSN")) Then
                    ev.Graphics.DrawString(FillSocSecNmb(RS_NFRecords.Item("SSN"), 9, True), UseCNFont12, Brushes.Black, 637, 46, New StringFormat)
                End If
                '=====================
                ' MEMBER STATUS
                '=====================
                If CBool(RS_NFRecords.Item("active")) = True Then
                    ' These are the member status checkboxes. Each flag is tested on its own, so
                    ' every true flag gets an X in its box on y = 76, and more than one box can be
                    ' marked.
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 45, 76, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("tar")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 86, 76, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("inactive")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 126, 76, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("atadsw")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 165, 76, New StringFormat)
                End If
                '=================
                ' UIC
                '=================
                If Not IsDBNull(RS_NFRecords.Item("uic")) Then
                    ' UIC, ship/station, cycle and date reported form the second text row, at y =
                    ' 78.
                    ev.Graphics.DrawString(RS_NFRecords.Item("UIC"), UseCNFont12, Brushes.Black, 236, 78, New StringFormat)
                End If
                '====================
                ' SHIP/STATION
                '====================
                If Not IsDBNull(RS_NFRecords.Item("shipstation")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("shipstation"), UseCNFont12, Brushes.Black, 306, 78, New StringFormat)
                End If
                '================
                ' CYCLE
                '================
                If Not IsDBNull(RS_NFRecords.Item("promotionstatus")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("promotionstatus"), UseCNFont12, Brushes.Black, 577, 78, New StringFormat)
                End If
                '====================================================
                ' DATE REPORTED
                ' to establish cycle (Month and Year info)
                '====================================================
                If Not IsDBNull(RS_NFRecords.Item("datereported")) Then
                    ' When the column holds a date, yyMMMdd gives a two-digit year, the current
                    ' culture's abbreviated month name and a two-digit day. UCase then capitalizes
                    ' the month letters, so an abbreviation such as Mar prints as MAR between the
                    ' year and the day.
                    ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", RS_NFRecords.Item("datereported"))), UseCNFont12, Brushes.Black, 688, 78, New StringFormat)
                End If
                '===============================
                ' TYPE OF EVALUATION
                '===============================
                If CBool(RS_NFRecords.Item("periodic")) = True Then
                    ' These are the type-of-evaluation checkboxes on y = 109, again with one
                    ' independent X for each true flag.
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 158, 109, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("detind")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 263, 109, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("frocking")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 388, 109, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("special")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 468, 109, New StringFormat)
                End If

                '================================
                ' PERIOD COVERED BY REPORT
                '================================
                If Not IsDBNull(RS_NFRecords.Item("fromdate")) Then
                    ' The from and to dates use the same uppercase yyMMMdd form as the date
                    ' reported, on y = 112.
                    ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", RS_NFRecords.Item("fromdate"))), UseCNFont12, Brushes.Black, 548, 112, New StringFormat)
                End If
                If Not IsDBNull(RS_NFRecords.Item("todate")) Then
                    ev.Graphics.DrawString(UCase(String.Format("{0:yyMMMdd}", RS_NFRecords.Item("todate"))), UseCNFont12, Brushes.Black, 684, 112, New StringFormat)
                End If
                '=====================
                ' REGULAR/CONCURRENT
                '=====================
                If CBool(RS_NFRecords.Item("nob")) = True Then
                    ' This checkbox row at y = 143 covers the nob, regular, concurrent and opscdr
                    ' flags, each marked independently.
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 113, 143, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("regular")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 216, 143, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("concurrent")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 312, 143, New StringFormat)
                End If
                If CBool(RS_NFRecords.Item("opscdr")) = True Then
                    ev.Graphics.DrawString("X", UseCNFont12, Brushes.Black, 406, 143, New StringFormat)
                End If
                '==================================================================
                ' PHYSICAL READINESS QUALIFIED
                '==================================================================
                If Not IsDBNull(RS_NFRecords.Item("physicalreadinessDt")) Then
                    ' MM/yy prints a two-digit month and a two-digit year. In .NET custom formats
                    ' the slash is replaced by the current culture's date separator.
                    ev.Graphics.DrawString(UCase(String.Format("{0:MM/yy}", RS_NFRecords.Item("physicalreadinessDt"))), UseCNFont12, Brushes.Black, 442, 146, New StringFormat)
                End If
                If Not IsDBNull(RS_NFRecords.Item("physicalreadiness2")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("physicalreadiness2"), UseCNFont12, Brushes.Black, 505, 146, New StringFormat)
                End If
                '=======================
                ' Position SUB Category
                '=======================
                If Not IsDBNull(RS_NFRecords.Item("billetsubcat")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("billetsubcat"), UseCNFont12, Brushes.Black, 637, 146, New StringFormat)
                End If

                '=======================
                ' Name of Reporting Senior
                '=======================
                TempStr = CombineNameFields(RS_NFRecords.Item("RSFI"), RS_NFRecords.Item("RSMI"), RS_NFRecords.Item("RSLastName"), vbNullString)
                If Not TempStr Is "" Then
                    ' The reporting senior's name is built without a suffix and cut to 18
                    ' characters, a narrower limit than the member's 27.
                    If Len(Trim(TempStr)) > 0 Then ev.Graphics.DrawString(Left(TempStr, 18), UseCNFont12, Brushes.Black, 29, 179, New StringFormat)
                End If
                If Not IsDBNull(RS_NFRecords.Item("rsgrade")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("rsgrade"), UseCNFont12, Brushes.Black, 236, 179, New StringFormat)
                End If
                If Not IsDBNull(RS_NFRecords.Item("rsdesig")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("rsdesig"), UseCNFont12, Brushes.Black, 306, 179, New StringFormat)
                End If
                If Not IsDBNull(RS_NFRecords.Item("rstitle")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("rstitle"), UseCNFont12, Brushes.Black, 377, 179, New StringFormat)
                End If
                If Not IsDBNull(RS_NFRecords.Item("rsuic")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("rsuic"), UseCNFont12, Brushes.Black, 561, 179, New StringFormat)
                End If
                'SSN
                If Not IsDBNull(RS_NFRecords.Item("rsssn")) Then
                    ' The reporting senior's SSN is drawn at y = 175, four units above the other
                    ' reporting senior fields at y = 179.
                    ev.Graphics.DrawString(FillSocSecNmb(RS_NFRecords.Item("rsSSN"), 9, True), UseCNFont12, Brushes.Black, 637, 175, New StringFormat)
                End If

                '================================
                ' NOTABLE ACHIEVEMENTS
                '================================
                If Not IsDBNull(RS_NFRecords.Item("achievements")) Then
                    ' Drawing into a RectangleF wraps the text at the 755-unit width and clips
                    ' whatever does not fit in the 44-unit height. The point-based DrawString
                    ' calls elsewhere do not wrap.
                    ev.Graphics.DrawString(RS_NFRecords.Item("achievements"), UseCNFont9d65, Brushes.Black, New RectangleF(29, 214, 755, 44))
                End If

                '================================
                ' Primary duty as occupational KEYWORD
                '================================
                If Not IsDBNull(RS_NFRecords.Item("primaryduty")) Then
                    ' The primary duty keyword is drawn at x = 35, over the start of the duties
                    ' box below, which begins at x = 28 and y = 285.
                    ev.Graphics.DrawString(RS_NFRecords.Item("primaryduty"), UseCNFont12, Brushes.Black, 35, 279, New StringFormat)
                End If

                '================================
                ' DUTIES
                '================================
                If Not IsDBNull(RS_NFRecords.Item("duties")) Then
                    'The space in front allows the position information to be prepended to the actual duty information
                    ev.Graphics.DrawString(Space(21) + CStr(RS_NFRecords.Item("duties")), UseCNFont9d65, Brushes.Black, New RectangleF(28, 285, 755, 65))
                End If

                '================================
                ' DATE COUNSELED
                '================================
                If Not IsDBNull(RS_NFRecords.Item("datecounseled")) Then
                    ' The date counseled is drawn as stored, without the yyMMMdd formatting the
                    ' other dates get. It and the counselor's name use UseCNFont10 on y = 363, and
                    ' the counselor's name is cut to 20 characters.
                    ev.Graphics.DrawString(RS_NFRecords.Item("datecounseled"), UseCNFont10, Brushes.Black, 276, 363, New StringFormat)
                End If
                TempStr = CombineNameFields(RS_NFRecords.Item("CounselerFI"), RS_NFRecords.Item("CounselerMI"), RS_NFRecords.Item("CounselerLN"), vbNullString)
                If Not TempStr Is "" Then
                    If Len(Trim(TempStr)) > 0 Then ev.Graphics.DrawString(Left(TempStr, 20), UseCNFont10, Brushes.Black, 384, 363, New StringFormat)
                End If


                'Determine the upper and lower bounds of all the blocks
                Dim NF_ROWSBLOCKS(4) As Integer
                ' These are five y bounds for the four performance blocks. Block i runs from
                ' NF_ROWSBLOCKS(i) to NF_ROWSBLOCKS(i + 1), which gives heights of 154, 154, 154
                ' and 156. Every position in the blocks below is an offset from these values, so
                ' changing a bound moves that block's text and resizes its neighbours.
                NF_ROWSBLOCKS(0) = 417
                NF_ROWSBLOCKS(1) = 571
                NF_ROWSBLOCKS(2) = 725
                NF_ROWSBLOCKS(3) = 879
                NF_ROWSBLOCKS(4) = 1035

                '================================
                ' PERFORMANCE BLOCKS
                '      LEAD EVALUATION ITEM
                '      DUTIES
                '      GRADE
                '================================
                If Not IsDBNull(RS_NFRecords.Item("lead")) Then
                    ' Find returns the first list entry for which LeadFunct is true: the "Lead"
                    ' entry whose value equals the row's lead column. The next lines read that
                    ' entry's members directly, so such an entry is expected to exist.
                    thisPBC = performBlockArray.Find(AddressOf LeadFunct)
                    ev.Graphics.DrawString(thisPBC.PerformGd, UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(0) + 8, New StringFormat)
                    ' The description wraps in a box 155 units wide that starts 23 below the block
                    ' top and ends at the next bound, so for this block its height is 571 - 417 -
                    ' 23 = 131. The value is drawn 20 above the bottom bound, at y = 551.
                    ev.Graphics.DrawString(thisPBC.PerformDn, UseTNRFont6, Brushes.Black, New RectangleF(176, NF_ROWSBLOCKS(0) + 23, 155, NF_ROWSBLOCKS(1) - NF_ROWSBLOCKS(0) - 23))
                    ev.Graphics.DrawString(thisPBC.PerformVal, UseTNRFont10fB, Brushes.Black, 308, NF_ROWSBLOCKS(1) - 20, New StringFormat)
                Else
                    ' When the trait column is DBNull, NOB is printed as the grade and 0.0 as the
                    ' value, in the positions the grade entry would use.
                    ev.Graphics.DrawString("NOB", UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(0) + 8, New StringFormat)
                    ev.Graphics.DrawString("0.0", UseTNRFont8fB, Brushes.Black, 308, NF_ROWSBLOCKS(1) - 20, New StringFormat)
                End If

                If Not IsDBNull(RS_NFRecords.Item("leadDN1")) Then
                    ' Each block has three comment boxes, each 450 by 30 at x = 341, placed 8, 57
                    ' and 106 below the block top, which is 49 units apart. For the lead block
                    ' they start at y = 425, 474 and 523.
                    ev.Graphics.DrawString(RS_NFRecords.Item("leadDN1"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(0) + 8, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("leadDN2")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("leadDN2"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(0) + 57, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("leadDN3")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("leadDN3"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(0) + 106, 450, 30))
                End If

                If Not IsDBNull(RS_NFRecords.Item("tac")) Then
                    ' This uses the lead layout shifted down to the second bound: the grade is at
                    ' y = 579, the description box is 725 - 571 - 23 = 131 tall, and the value is
                    ' at y = 705.
                    thisPBC = performBlockArray.Find(AddressOf TacticalFunct)
                    ev.Graphics.DrawString(thisPBC.PerformGd, UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(1) + 8, New StringFormat)
                    ev.Graphics.DrawString(thisPBC.PerformDn, UseTNRFont6, Brushes.Black, New RectangleF(176, NF_ROWSBLOCKS(1) + 23, 155, NF_ROWSBLOCKS(2) - NF_ROWSBLOCKS(1) - 23))
                    ev.Graphics.DrawString(thisPBC.PerformVal, UseTNRFont10fB, Brushes.Black, 308, NF_ROWSBLOCKS(2) - 20, New StringFormat)
                Else
                    ev.Graphics.DrawString("NOB", UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(1) + 8, New StringFormat)
                    ev.Graphics.DrawString("0.0", UseTNRFont10fB, Brushes.Black, 308, NF_ROWSBLOCKS(2) - 20, New StringFormat)
                End If

                ' duties in performTacticalFunctions 1, 2, and 3
                If Not IsDBNull(RS_NFRecords.Item("tacDN1")) Then
                    ' The tactical comment boxes start at y = 579, 628 and 677.
                    ev.Graphics.DrawString(RS_NFRecords.Item("tacDN1"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(1) + 8, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("tacDN2")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("tacDN2"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(1) + 57, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("tacDN3")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("tacDN3"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(1) + 106, 450, 30))
                End If

                If Not IsDBNull(RS_NFRecords.Item("prof")) Then
                    ' This is the third block: the grade is at y = 733, the description box is 131
                    ' tall, and the value is at y = 859.
                    thisPBC = performBlockArray.Find(AddressOf ProfessionalFunct)
                    ev.Graphics.DrawString(thisPBC.PerformGd, UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(2) + 8, New StringFormat)
                    ev.Graphics.DrawString(thisPBC.PerformDn, UseTNRFont6, Brushes.Black, New RectangleF(176, NF_ROWSBLOCKS(2) + 23, 155, NF_ROWSBLOCKS(3) - NF_ROWSBLOCKS(2) - 23))
                    ev.Graphics.DrawString(thisPBC.PerformVal, UseTNRFont10fB, Brushes.Black, 308, NF_ROWSBLOCKS(3) - 20, New StringFormat)
                Else
                    ev.Graphics.DrawString("NOB", UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(2) + 8, New StringFormat)
                    ev.Graphics.DrawString("0.0", UseTNRFont10fB, Brushes.Black, 308, NF_ROWSBLOCKS(3) - 20, New StringFormat)
                End If

                If Not IsDBNull(RS_NFRecords.Item("profDN1")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("profDN1"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(2) + 8, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("profDN2")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("profDN2"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(2) + 57, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("profDN3")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("profDN3"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(2) + 106, 450, 30))
                End If

                If Not IsDBNull(RS_NFRecords.Item("mis")) Then
                    ' The fourth block ends at the last bound, so its description box is 1035 -
                    ' 879 - 23 = 133 tall and its value is at y = 1015.
                    thisPBC = performBlockArray.Find(AddressOf MiscellaneousFunct)
                    ev.Graphics.DrawString(thisPBC.PerformGd, UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(3) + 8, New StringFormat)
                    ev.Graphics.DrawString(thisPBC.PerformDn, UseTNRFont6, Brushes.Black, New RectangleF(176, NF_ROWSBLOCKS(3) + 23, 155, NF_ROWSBLOCKS(4) - NF_ROWSBLOCKS(3) - 23))
                    ev.Graphics.DrawString(thisPBC.PerformVal, UseTNRFont10fB, Brushes.Black, 308, NF_ROWSBLOCKS(4) - 20, New StringFormat)
                Else
                    ev.Graphics.DrawString("NOB", UseTNRFont8fB, Brushes.Black, 176, NF_ROWSBLOCKS(3) + 8, New StringFormat)
                    ev.Graphics.DrawString("0.0", UseTNRFont10fB, Brushes.Black, 308, NF_ROWSBLOCKS(4) - 20, New StringFormat)
                End If

                If Not IsDBNull(RS_NFRecords.Item("misDN1")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("misDN1"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(3) + 8, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("misDN2")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("misDN2"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(3) + 57, 450, 30))
                End If
                If Not IsDBNull(RS_NFRecords.Item("misDN3")) Then
                    ev.Graphics.DrawString(RS_NFRecords.Item("misDN3"), UseCNFont9d65, Brushes.Black, New RectangleF(341, NF_ROWSBLOCKS(3) + 106, 450, 30))
                End If

            End If

            Finally
            'Close and dispose of resources
            If RS_NFRecords IsNot Nothing Then RS_NFRecords.Close()
            ' The reader is closed before its connection. RS_NFRecords still refers to the closed
            ' reader afterwards, so the trait predicates can only be used inside the Try.
            NavyFitnessConnection.Close()
            NavyFitnessConnection.Dispose()
            NavyFitnessConnection = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This is the Find predicate for the lead block. It is true for the entry with trait code
    ''' "Lead" whose PerformVal equals the lead column of the row RS_NFRecords is on. The reader
    ''' must already have read a row, which NF_ChiefPage1Data ensures by calling Find only after
    ''' Read.
    ''' </summary>
    Private Function LeadFunct(ByVal thisBlock As PerformBlockClass) As Boolean
        Return thisBlock.PerformTrt = "Lead" AndAlso thisBlock.PerformVal = RS_NFRecords.Item("lead")
    End Function

    ''' <summary>
    ''' This applies the same test with trait code TAC against the row's tac column, for the second
    ''' performance block.
    ''' </summary>
    Private Function TacticalFunct(ByVal thisBlock As PerformBlockClass) As Boolean
        Return thisBlock.PerformTrt = "TAC" AndAlso thisBlock.PerformVal = RS_NFRecords.Item("tac")
    End Function

    ''' <summary>
    ''' This applies the same test with trait code PROF against the row's prof column, for the third
    ''' performance block.
    ''' </summary>
    Private Function ProfessionalFunct(ByVal thisBlock As PerformBlockClass) As Boolean
        Return thisBlock.PerformTrt = "PROF" AndAlso thisBlock.PerformVal = RS_NFRecords.Item("prof")
    End Function

    ''' <summary>
    ''' This applies the same test with trait code MIS against the row's mis column, for the fourth
    ''' performance block.
    ''' </summary>
    Private Function MiscellaneousFunct(ByVal thisBlock As PerformBlockClass) As Boolean
        Return thisBlock.PerformTrt = "MIS" AndAlso thisBlock.PerformVal = RS_NFRecords.Item("mis")
    End Function

#End Region

#End Region
End Module
