Imports System.Data.OleDb

Module CalculationFunctions

    'NAVFIT98 - Individual Trait Fields and Average Fields
    'Calculate the Individual Average
    Public Function CalcEvalIndTrait() As String

        'Trait Counter
        Dim TCounter As Integer = 0
        'Trait Sum
        Dim TSum As Integer = 0
        'Trait Average
        Dim TAvg As Double = 0

        '---------------------------------------------------------------------------------
        'Individual Trait Average - SumGroup Average (Blocks 42 and 44)
        '   When calculating SumGroup Average on new reports
        '       -Need to get running total of individual reports and add the values
        '        from current report
        '
        '                       SUMGRP_AVG = (sum of IND_TRAIT_AVG * # reports) + IND_TRAIT_AVG Current Report
        '                                    ----------------------------------------------------------------------
        '                                                    # reports processed so far


        'PROF
        If NF_Eval.cbEProf1.Checked = True Then
            ' Only one branch of this chain runs, so a trait adds at most 1 to TCounter and its
            ' grade of 1 to 5 to TSum. An unchecked trait adds nothing. If more than one box were
            ' checked, only the lowest grade would be counted. Eval reports count seven traits:
            ' PROF, QUAL, EO, MIL, PA, TEAM and LEAD.
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_Eval.cbEProf2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_Eval.cbEProf3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_Eval.cbEProf4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_Eval.cbEProf5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'QUALITY
        If NF_Eval.cbEQual1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_Eval.cbEQual2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_Eval.cbEQual3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_Eval.cbEQual4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_Eval.cbEQual5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'ESPRIT OF EO
        If NF_Eval.cbEEO1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_Eval.cbEEO2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_Eval.cbEEO3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_Eval.cbEEO4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_Eval.cbEEO5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'MILITARY BEARING/CHARACTER
        If NF_Eval.cbEMil1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_Eval.cbEMil2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_Eval.cbEMil3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_Eval.cbEMil4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_Eval.cbEMil5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'PERFORMANCE OF ASSIGNED DUTIES
        If NF_Eval.cbEPA1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_Eval.cbEPA2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_Eval.cbEPA3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_Eval.cbEPA4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_Eval.cbEPA5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'TEAMWORK
        If NF_Eval.cbETeam1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_Eval.cbETeam2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_Eval.cbETeam3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_Eval.cbETeam4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_Eval.cbETeam5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'LEADERSHIP PERFORMANCE
        If NF_Eval.cbELead1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_Eval.cbELead2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_Eval.cbELead3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_Eval.cbELead4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_Eval.cbELead5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'Calculate INDIVIDUAL TRAIT AVERAGE
        '       This average is for that individual rpt, it is not a total average
        '           Will be used to help calculate the running total of reports for
        '           the Traid Summary Average (Block 42 or 44)
        If (TCounter > 0) Then
            'Individual Trait Average
            TAvg = TSum / TCounter
        End If

        'Set the Summary Group average
        '   This will be used when calculating the Trait Summary Average, Blocks 42 and 44
        If (NF_Eval.cbENOB.Checked = True) Then
            ' For NOB the box gets text instead of a number. The individual average is still
            ' computed and returned below.
            NF_Eval.tbESumGrpAvg.Text = "NOB"
        Else
            ' The folder count and sum come from CalcEvalFolderTraits, whose query leaves out this
            ' report's row, so the open form's traits are added exactly once here. The average
            ' pools traits, not reports. For example, folder sum 56 over 14 traits plus this
            ' form's 28 over 7 traits gives 84 / 21 = 4.00.
            If (Len(Trim(NF_Main.tbFolderTraitCnt.Text)) > 0) AndAlso (CInt(NF_Main.tbFolderTraitCnt.Text) + TCounter) > 0 Then
                'SUM      # -  Sum of series of numbers    (Series being the Trait Sum value)
                'Average
                Dim myAvg As Double = (CInt(NF_Main.tbFolderTraitSum.Text) + TSum) / (CInt(NF_Main.tbFolderTraitCnt.Text) + TCounter)
                ' Format "f" writes fixed-point with the current culture's default number of
                ' decimal places.
                NF_Eval.tbESumGrpAvg.Text = myAvg.ToString("f")
            Else
                ' Without folder totals, the group average equals this report's own average. For
                ' example, PROF 4 and TEAM 5 checked give 9 / 2 = 4.50.
                NF_Eval.tbESumGrpAvg.Text = TAvg.ToString("f")
            End If
        End If

        'Return this to the calling function
        Return TAvg.ToString("f")

    End Function

    'Calculate the Individual Average
    Public Function CalcFitRepIndTrait() As String

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0
        'Trait Average
        Dim TAvg As Double = 0

        '---------------------------------------------------------------------------------
        'Individual Trait Average
        '   This average is for that individual report

        'PROF
        If NF_FitRep.cbFProf1.Checked = True Then
            ' FitRep reports count PROF, EO, MIL, TEAM, MIS, LEAD and TAC, with no QUAL or PA.
            ' Each chain counts at most one checked box, taking the lowest grade checked.
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_FitRep.cbFProf2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_FitRep.cbFProf3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_FitRep.cbFProf4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_FitRep.cbFProf5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'ESPRIT OF EO
        If NF_FitRep.cbFEO1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_FitRep.cbFEO2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_FitRep.cbFEO3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_FitRep.cbFEO4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_FitRep.cbFEO5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'MILITARY BEARING/CHARACTER
        If NF_FitRep.cbFMIL1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_FitRep.cbFMIL2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_FitRep.cbFMIL3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_FitRep.cbFMIL4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_FitRep.cbFMIL5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'TEAMWORK
        If NF_FitRep.cbFTeam1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_FitRep.cbFTeam2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_FitRep.cbFTeam3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_FitRep.cbFTeam4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_FitRep.cbFTeam5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'MISSION ACCOMPLISHMENT AND INITIATIVE
        If NF_FitRep.cbFMIS1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_FitRep.cbFMIS2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_FitRep.cbFMIS3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_FitRep.cbFMIS4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_FitRep.cbFMIS5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'LEADERSHIP
        If NF_FitRep.cbFLead1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_FitRep.cbFLead2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_FitRep.cbFLead3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_FitRep.cbFLead4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_FitRep.cbFLead5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'TACTICAL COMPETENCE
        If NF_FitRep.cbFTAC1.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 1
        ElseIf NF_FitRep.cbFTAC2.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 2
        ElseIf NF_FitRep.cbFTAC3.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 3
        ElseIf NF_FitRep.cbFTAC4.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 4
        ElseIf NF_FitRep.cbFTAC5.Checked = True Then
            TCounter = TCounter + 1
            TSum = TSum + 5
        End If

        'Calculate TRAIT AVERAGE
        If (TCounter > 0) Then
            ' TSum and TCounter are Integers, but / in Visual Basic always yields a Double, so 9 /
            ' 2 gives 4.5 rather than 4. With no trait checked, TAvg stays 0 and "0.00" is
            ' returned.
            TAvg = TSum / TCounter

        End If

        'Set the Summary Group average
        '   This will be used when calculating the Trait Summary Average, Blocks 42 and 44
        If (NF_FitRep.cbFNOB.Checked = True) Then
            NF_FitRep.tbFSumGrpAvg.Text = "NOB"
        Else
            ' FitRep, Eval and Chief folder routines all write the same two NF_Main boxes.
            ' CalcFitRepFolderTraits must therefore be the last of them to run before this one, or
            ' the pooled average mixes in another report type's totals.
            If (Len(Trim(NF_Main.tbFolderTraitCnt.Text)) > 0) AndAlso (CInt(NF_Main.tbFolderTraitCnt.Text) + TCounter) > 0 Then
                'SUM      # -  Sum of series of numbers    (Series being the Trait Sum value)
                'Average
                Dim myAvg As Double = (CInt(NF_Main.tbFolderTraitSum.Text) + TSum) / (CInt(NF_Main.tbFolderTraitCnt.Text) + TCounter)
                NF_FitRep.tbFSumGrpAvg.Text = myAvg.ToString("f")
            Else
                NF_FitRep.tbFSumGrpAvg.Text = TAvg.ToString("f")
            End If
        End If

        'Return this to the calling function
        Return TAvg.ToString("f")

    End Function

    'Calculate the Individual Average
    '   Need to get records from DB
    Public Function CalcIndividualEvalTrait(rs As OleDbDataReader) As String

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0
        'Trait Average
        Dim TAvg As Double = 0


        '---------------------------------------------------------------------------------
        'Individual Trait Average - SumGroup Average (Blocks 42 and 44)
        '   When calculating SumGroup Average on existing data
        '       Need to get average of individual traits across all reports
        '       -Add the average from each report
        '       -Divide the added average by the number of reports in the set


        'PROF
        If IsDBNull(rs.Item("PROF")) = True Then
            '   If no input, Trait counter is not incremented and no value added to the sum
        ElseIf Not CInt(rs.Item("PROF")) = 0 Then
            ' A null or 0 column means the trait was not graded and is left out of both count and
            ' sum. Any other stored value is added as it stands. rs must already be on a row; only
            ' that row is read, and rs is neither advanced nor closed here.
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("PROF"))
        End If

        'QUALITY
        If IsDBNull(rs.Item("QUAL")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("QUAL")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("QUAL"))
        End If

        'ESPRIT OF EO
        If IsDBNull(rs.Item("EO")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("EO")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("EO"))
        End If

        'MILITARY APPEAR AND CHARACTER
        If IsDBNull(rs.Item("MIL")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("MIL")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("MIL"))
        End If

        'PERFORMANCE OF ASSIGNED DUTIES
        If IsDBNull(rs.Item("PA")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("PA")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("PA"))
        End If

        'TEAMWORK
        If IsDBNull(rs.Item("TEAM")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("TEAM")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("TEAM"))
        End If

        'LEADERSHIP PERFORMANCE
        If IsDBNull(rs.Item("LEAD")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("LEAD")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("LEAD"))
        End If

        'Calculate INDIVIDUAL TRAIT AVERAGE
        '       This average is for that individual rpt, it is not a total average
        '       Will be used to help calculate the average for a series of reports
        '           Will be the count of the trait values and Sum of the trait values
        '           found in the report group
        '
        If (TCounter > 0) Then
            'Individual Trait Average
            TAvg = TSum / TCounter

        End If

        'Return this to the calling function
        Return TAvg.ToString("f")

    End Function

    'Calculate the Individual Average
    Public Function CalcIndividualFitRepTrait(rs As OleDbDataReader) As String

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0
        'Trait Average
        Dim TAvg As Double = 0

        'PROF
        If IsDBNull(rs.Item("PROF")) = True Then
            '   If no input, Trait counter is not incremented and no value added to the sum
        ElseIf Not CInt(rs.Item("PROF")) = 0 Then
            ' Same rule as the Eval version: a null or 0 column is not counted, and any other
            ' value is added as it stands. The columns read are PROF, EO, MIL, TEAM, MIS, LEAD and
            ' TAC.
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("PROF"))
        End If

        'ESPRIT OF EO
        If IsDBNull(rs.Item("EO")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("EO")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("EO"))
        End If

        'MILITARY BEARING/CHARACTER
        If IsDBNull(rs.Item("MIL")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("MIL")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("MIL"))
        End If

        'TEAMWORK
        If IsDBNull(rs.Item("TEAM")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("TEAM")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("TEAM"))
        End If

        'MISSION ACCOMPLISHMENT AND INITIATIVE
        If IsDBNull(rs.Item("MIS")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("MIS")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("MIS"))
        End If

        'LEADERSHIP
        If IsDBNull(rs.Item("LEAD")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("LEAD")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("LEAD"))
        End If

        'TACTICAL COMPETENCE
        If IsDBNull(rs.Item("TAC")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("TAC")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("TAC"))
        End If

        'Calculate TRAIT AVERAGE
        If (TCounter > 0) Then
            'Trait Average
            TAvg = TSum / TCounter

        End If


        'Return this to the calling function
        Return TAvg.ToString("f")

    End Function

    'Calculate the Individual Average
    Public Function CalcIndividualChiefTrait(rs As OleDbDataReader) As String

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0
        'Trait Average
        Dim TAvg As Double = 0


        'PROF
        If IsDBNull(rs.Item("PROF")) = True Then
            '   If no input, Trait counter is not incremented and no value added to the sum
        ElseIf Not CInt(rs.Item("PROF")) = 0 Then
            ' Chief rows are read with the same seven columns as FitRep rows. A null or 0 column
            ' is skipped, and rs is left on its current row.
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("PROF"))
        End If


        'ESPRIT OF EO
        If IsDBNull(rs.Item("EO")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("EO")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("EO"))
        End If

        'MILITARY 
        If IsDBNull(rs.Item("MIL")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("MIL")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("MIL"))
        End If

        'TEAMWORK
        If IsDBNull(rs.Item("TEAM")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("TEAM")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("TEAM"))
        End If

        'MIS
        If IsDBNull(rs.Item("MIS")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("MIS")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("MIS"))
        End If

        'LEADERSHIP
        If IsDBNull(rs.Item("LEAD")) = True Then
            '    Do Nothing
        ElseIf Not CInt(rs.Item("LEAD")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("LEAD"))
        End If

        'TACTICAL COMPETENCE
        If IsDBNull(rs.Item("TAC")) = True Then
            '     Do Nothing
        ElseIf Not CInt(rs.Item("TAC")) = 0 Then
            TCounter = TCounter + 1
            TSum = TSum + CInt(rs.Item("TAC"))
        End If

        'Calculate TRAIT AVERAGE
        If (TCounter > 0) Then
            'Trait Average
            TAvg = TSum / TCounter

        End If


        'Return this to the calling function
        Return TAvg.ToString("f")

    End Function

    ' CalcEvalFolderTraits
    ' This function calculates the total number of traits and 
    ' the sum of the traits
    ' used to calculate a total trait average
    Public Sub CalcEvalFolderTraits()

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0

        'Look for Eval reports and add to the grouping value
        'We will track the number and sum of traits for all Eval reports
        'NOTE: if value is null we are not adding to the count

        '------------------------------------------------------------------------------
        'COUNT THE TRAITS AND TRAIT SUM OF REPORTS IN THE FOLDER
        If Len(My.Settings.DBPath) > 0 Then
            'Database connection
            Dim mbuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(mbuilder)

            'Create connection
            Dim tempConnection As New OleDbConnection(mbuilder.ConnectionString)
            'Open connection
            tempConnection.Open()
            'Create Command
            'Command to read the other Eval rows in Reports for the parent folder
            Dim tempCommand As New OleDbCommand("Select * from Reports where parent = ? and reporttype = 'Eval' and reportid <> ? ", tempConnection)
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
            ' stay in the same order as the ? marks in the SQL.
            tempCommand.Parameters.Clear()
            ' Only rows whose parent equals the folder text with "a " in front are matched.
            tempCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
            ' Leaving out the current report keeps it from being counted twice, because
            ' CalcEvalIndTrait adds the open form's traits on top of these totals. CInt throws if
            ' tbRptId does not hold a number.
            tempCommand.Parameters.AddWithValue("reportid", CInt(NF_Main.tbRptId.Text))

            Dim tempReader As OleDbDataReader = tempCommand.ExecuteReader()

            'Loop through the reports
            Do While tempReader.Read()

                'We are not going to display the trait in NF_Main
                '   We will just calculate the total number of traits and the 
                '   sum of the traits
                If Not IsDBNull(tempReader.Item("prof")) Then
                    ' Only grades above 0 are counted; null, 0 and negative values change neither
                    ' total.
                    If CInt(tempReader.Item("prof")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("prof"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("qual")) Then
                    If CInt(tempReader.Item("qual")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("qual"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("eo")) Then
                    If CInt(tempReader.Item("eo")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("eo"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mil")) Then
                    If CInt(tempReader.Item("mil")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mil"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("pa")) Then
                    If CInt(tempReader.Item("pa")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("pa"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("team")) Then
                    If CInt(tempReader.Item("team")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("team"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("lead")) Then
                    If CInt(tempReader.Item("lead")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("lead"))
                    End If
                End If

            Loop
            tempReader.Close()
            tempConnection.Close()
            tempConnection.Dispose()

        End If

        ' These assignments run even when no database path is set, writing 0 and 0. The Len check
        ' in CalcEvalIndTrait then sees "0" rather than blank, and the pooled average reduces to
        ' the current form alone. The Integers become text through implicit conversion.
        NF_Main.tbFolderTraitCnt.Text = TCounter
        NF_Main.tbFolderTraitSum.Text = TSum
    End Sub

    ' CalcFitRepFolderTraits
    ' This function calculates the total number of traits and 
    ' the sum of the traits
    ' used to calculate a total trait average
    Public Sub CalcFitRepFolderTraits()

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0

        'Look for FitRep reports and add to the grouping value
        'We will track the number and sum of traits for all FitRep reports
        'NOTE: if value is null we are not adding to the count

        '------------------------------------------------------------------------------
        'COUNT THE TRAITS AND TRAIT SUM OF REPORTS IN THE FOLDER
        If Len(My.Settings.DBPath) > 0 Then
            'Database connection
            Dim mbuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(mbuilder)

            'Create connection
            Dim tempConnection As New OleDbConnection(mbuilder.ConnectionString)
            'Open connection
            tempConnection.Open()
            'Create Command
            'Command to read the other FitRep rows in Reports for the parent folder
            Dim tempCommand As New OleDbCommand("Select * from Reports where parent = ? and reporttype = 'FitRep' and reportid <> ? ", tempConnection)
            tempCommand.Parameters.Clear()
            tempCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
            ' The current report is left out because CalcFitRepIndTrait adds the open form's
            ' traits to these totals.
            tempCommand.Parameters.AddWithValue("reportid", CInt(NF_Main.tbRptId.Text))

            Dim tempReader As OleDbDataReader = tempCommand.ExecuteReader()

            'Loop through the reports
            Do While tempReader.Read()

                'We are not going to display the trait in NF_Main
                '   We will just calculate the total number of traits and the 
                '   sum of the traits
                If Not IsDBNull(tempReader.Item("prof")) Then
                    If CInt(tempReader.Item("prof")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("prof"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("eo")) Then
                    If CInt(tempReader.Item("eo")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("eo"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mil")) Then
                    If CInt(tempReader.Item("mil")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mil"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("team")) Then
                    If CInt(tempReader.Item("team")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("team"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mis")) Then
                    If CInt(tempReader.Item("mis")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mis"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("lead")) Then
                    If CInt(tempReader.Item("lead")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("lead"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("tac")) Then
                    If CInt(tempReader.Item("tac")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("tac"))
                    End If
                End If

            Loop
            tempReader.Close()
            tempConnection.Close()
            tempConnection.Dispose()

        End If

        '  Record total number of traits to NF_Main
        NF_Main.tbFolderTraitCnt.Text = TCounter
        ' These boxes are shared with the Eval and Chief folder routines, and whichever ran last
        ' supplies the totals that the matching Ind routine reads.
        NF_Main.tbFolderTraitSum.Text = TSum

    End Sub ' End of CalcFitRepFolderTraits subroutine

    ' CalcEvalSumGrp
    ' This function calculates the total number of traits and 
    ' the sum of the traits
    ' used to calculate a total trait average
    Public Sub CalcEvalSumGrp()

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0

        'Look for Eval reports and add to the grouping value
        'We will track the number and sum of traits for all Eval reports
        'NOTE: if value is null we are not adding to the count
        '------------------------------------------------------------------------------
        'COUNT THE TRAITS AND TRAIT SUM OF REPORTS IN THE FOLDER
        If Len(My.Settings.DBPath) > 0 Then
            'Database connection
            Dim mbuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(mbuilder)

            'Create connection
            Dim tempConnection As New OleDbConnection(mbuilder.ConnectionString)
            'Open connection
            tempConnection.Open()
            'Create Command
            'Command to read all Eval rows in Reports for the parent folder
            Dim tempCommand As New OleDbCommand("Select * from Reports where parent = ? and reporttype = 'Eval' ", tempConnection)
            tempCommand.Parameters.Clear()
            ' There is no reportid filter here, so the summary totals take every stored Eval row
            ' in the folder, including the current report as last saved. Form edits that have not
            ' been saved are not seen.
            tempCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)

            Dim tempReader As OleDbDataReader = tempCommand.ExecuteReader()

            'Loop through the reports
            Do While tempReader.Read()

                'We are not going to display the trait in NF_Main
                '   We will just calculate the total number of traits and the 
                '   sum of the traits
                If Not IsDBNull(tempReader.Item("prof")) Then
                    If CInt(tempReader.Item("prof")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("prof"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("qual")) Then
                    If CInt(tempReader.Item("qual")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("qual"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("eo")) Then
                    If CInt(tempReader.Item("eo")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("eo"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mil")) Then
                    If CInt(tempReader.Item("mil")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mil"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("pa")) Then
                    If CInt(tempReader.Item("pa")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("pa"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("team")) Then
                    If CInt(tempReader.Item("team")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("team"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("lead")) Then
                    If CInt(tempReader.Item("lead")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("lead"))
                    End If
                End If

            Loop
            tempReader.Close()
            tempConnection.Close()
            tempConnection.Dispose()

        End If

        ' Record total number of traits and sum of traits to NF_Summary
        NF_Summary.tbSTrait.Text = TCounter
        ' The summary average is tbSTraitSum / tbSTrait. Both boxes read 0 when the folder has no
        ' graded Eval traits or no database path is set.
        NF_Summary.tbSTraitSum.Text = TSum

    End Sub ' End of CalcEvalSumGrp subroutine

    ' CalcFitRepSumGrp
    ' This function calculates the total number of traits and 
    ' the sum of the traits
    ' used to calculate a total trait average
    Public Sub CalcFitRepSumGrp()

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0

        'Look for FitRep reports and add to the grouping value
        'We will track the number and sum of traits for all FitRep reports
        '------------------------------------------------------------------------------
        'COUNT THE TRAITS AND TRAIT SUM OF REPORTS IN THE FOLDER
        If Len(My.Settings.DBPath) > 0 Then
            'Database connection
            Dim mbuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(mbuilder)

            'Create connection
            Dim tempConnection As New OleDbConnection(mbuilder.ConnectionString)
            'Open connection
            tempConnection.Open()
            'Create Command
            'Command to read all FitRep rows in Reports for the parent folder
            Dim tempCommand As New OleDbCommand("Select * from Reports where parent = ? and reporttype = 'FitRep' ", tempConnection)
            tempCommand.Parameters.Clear()
            ' All stored FitRep rows in the folder are read, including the current report as last
            ' saved.
            tempCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)

            Dim tempReader As OleDbDataReader = tempCommand.ExecuteReader()

            'Loop through the reports
            Do While tempReader.Read()

                'We are not going to display the trait in NF_Main
                '   We will just calculate the total number of traits and the 
                '   sum of the traits
                If Not IsDBNull(tempReader.Item("prof")) Then
                    If CInt(tempReader.Item("prof")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("prof"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("eo")) Then
                    If CInt(tempReader.Item("eo")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("eo"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mil")) Then
                    If CInt(tempReader.Item("mil")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mil"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("team")) Then
                    If CInt(tempReader.Item("team")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("team"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mis")) Then
                    If CInt(tempReader.Item("mis")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mis"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("lead")) Then
                    If CInt(tempReader.Item("lead")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("lead"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("tac")) Then
                    If CInt(tempReader.Item("tac")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("tac"))
                    End If
                End If

            Loop
            tempReader.Close()
            tempConnection.Close()
            tempConnection.Dispose()

        End If

        '------------------------------------------------------------------------------
        ' Record total number of traits and sum of traits to NF_SUMMARY
        NF_Summary.tbSTrait.Text = TCounter
        NF_Summary.tbSTraitSum.Text = TSum


    End Sub ' End of CalcFitRepSumGrp subroutine


    ' CalcChiefFolderTraits
    ' This function calculates the total number of traits and 
    ' the sum of the traits
    ' used to calculate a total trait average
    Public Sub CalcChiefFolderTraits()

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0

        'Look for CHIEF reports and add to the grouping value
        'We will track the number and sum of traits for all CHIEF reports
        'NOTE: if value is null we are not adding to the count
        '------------------------------------------------------------------------------
        'COUNT THE TRAITS AND TRAIT SUM OF REPORTS IN THE FOLDER
        If Len(My.Settings.DBPath) > 0 Then
            'Database connection
            Dim mbuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(mbuilder)

            'Create connection
            Dim tempConnection As New OleDbConnection(mbuilder.ConnectionString)
            'Open connection
            tempConnection.Open()
            'Create Command
            'Command to read the other Chief rows in Reports for the parent folder
            Dim tempCommand As New OleDbCommand("Select * from Reports where parent = ? and reporttype = 'Chief' and reportid <> ? ", tempConnection)
            tempCommand.Parameters.Clear()
            tempCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
            ' The current report is left out because CalcChiefIndTrait adds the open form's traits
            ' to these totals.
            tempCommand.Parameters.AddWithValue("reportid", CInt(NF_Main.tbRptId.Text))

            Dim tempReader As OleDbDataReader = tempCommand.ExecuteReader()

            'Loop through the reports
            Do While tempReader.Read()

                'We are not going to display the trait in NF_Main
                '   We will just calculate the total number of traits and the 
                '   sum of the traits
                If Not IsDBNull(tempReader.Item("prof")) Then
                    If CInt(tempReader.Item("prof")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("prof"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("eo")) Then
                    If CInt(tempReader.Item("eo")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("eo"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mil")) Then
                    If CInt(tempReader.Item("mil")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mil"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("team")) Then
                    If CInt(tempReader.Item("team")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("team"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mis")) Then
                    If CInt(tempReader.Item("mis")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mis"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("lead")) Then
                    If CInt(tempReader.Item("lead")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("lead"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("tac")) Then
                    If CInt(tempReader.Item("tac")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("tac"))
                    End If
                End If

            Loop
            tempReader.Close()
            tempConnection.Close()
            tempConnection.Dispose()

        End If

        '  Record total number of traits to NF_Main
        NF_Main.tbFolderTraitCnt.Text = TCounter
        NF_Main.tbFolderTraitSum.Text = TSum

    End Sub ' End of CalcChiefFolderTraits subroutine

    ' CalcChiefIndTrait
    ' This function calculates the individual trait average
    ' used to calculate a total trait average
    Public Sub CalcChiefIndTrait()

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0

        'Using the open instance of the Chief form record the number of traits and sum of traits
        If Trim(NF_Chief.cbCProf.ToString) IsNot Nothing Then
            ' A blank combo box means the trait is not graded. CInt throws on any other text that
            ' is not a number.
            If Len(NF_Chief.cbCProf.Text) > 0 Then
                'Make sure trait data exists
                If CInt(NF_Chief.cbCProf.Text) > 0 Then
                    ' Chief grades arrive as combo-box text rather than checkboxes, and only
                    ' values above 0 are counted.
                    TCounter = TCounter + 1
                    TSum = TSum + CInt(NF_Chief.cbCProf.Text)
                End If
            End If
        End If

        If Trim(NF_Chief.cbCEO.Text) IsNot Nothing Then
            If Len(NF_Chief.cbCEO.Text) > 0 Then
                'Make sure trait data exists
                If CInt(NF_Chief.cbCEO.Text) > 0 Then
                    TCounter = TCounter + 1
                    TSum = TSum + CInt(NF_Chief.cbCEO.Text)
                End If
            End If
        End If

        If Trim(NF_Chief.cbCMil.Text) IsNot Nothing Then
            If Len(NF_Chief.cbCMil.Text) > 0 Then
                'Make sure trait data exists
                If CInt(NF_Chief.cbCMil.Text) > 0 Then
                    TCounter = TCounter + 1
                    TSum = TSum + CInt(NF_Chief.cbCMil.Text)
                End If
            End If
        End If

        If Trim(NF_Chief.cbCTeam.Text) IsNot Nothing Then
            If Len(NF_Chief.cbCTeam.Text) > 0 Then
                'Make sure trait data exists
                If CInt(NF_Chief.cbCTeam.Text) > 0 Then
                    TCounter = TCounter + 1
                    TSum = TSum + CInt(NF_Chief.cbCTeam.Text)
                End If
            End If
        End If

        If Trim(NF_Chief.cbCMis.Text) IsNot Nothing Then
            If Len(NF_Chief.cbCMis.Text) > 0 Then
                'Make sure trait data exists
                If CInt(NF_Chief.cbCMis.Text) > 0 Then
                    TCounter = TCounter + 1
                    TSum = TSum + CInt(NF_Chief.cbCMis.Text)
                End If
            End If
        End If

        If Trim(NF_Chief.cbCLead.Text) IsNot Nothing Then
            If Len(NF_Chief.cbCLead.Text) > 0 Then
                'Make sure trait data exists
                If CInt(NF_Chief.cbCLead.Text) > 0 Then
                    TCounter = TCounter + 1
                    TSum = TSum + CInt(NF_Chief.cbCLead.Text)
                End If
            End If
        End If

        If Trim(NF_Chief.cbCTac.Text) IsNot Nothing Then
            If Len(NF_Chief.cbCTac.Text) > 0 Then
                'Make sure trait data exists
                If CInt(NF_Chief.cbCTac.Text) > 0 Then
                    TCounter = TCounter + 1
                    TSum = TSum + CInt(NF_Chief.cbCTac.Text)
                End If
            End If
        End If

        '---------------------------------------------------------------------------------
        'Trait Average 
        '   This is used to calculate the SumGrp average
        Dim TAvg As Double = 0
        If TCounter > 0 Then
            ' For example, PROF 3, EO 4 and TAC 5 with the other boxes blank give 12 / 3 = 4.00.
            ' With nothing graded, the average stays 0.
            TAvg = TSum / TCounter
        End If

        ' Set RankOf Block 42 blank values for CHIEF reports
        NF_Chief.tbCSummaryRankOf.Text = ChiefControllerModule.ChiefSummaryRankingofBlock42(NF_Chief.tbCMbrGrade.Text, NF_Chief.tbCParent.Text).ToString()

        'Add the trait average to the textbox
        NF_Chief.mbCIndTraitAvg.Text = TAvg.ToString("f")

        ' For NOB the Chief form gets 0.00, not the text "NOB" that the Eval and FitRep forms get.
        ' The individual average above is still written.
        If (NF_Chief.cbCNOB.Checked = True) Then
            NF_Chief.tbCSumGrpAvg.Text = (0).ToString("f")
        Else
            'Set the value in the NF_MAIN window
            If Len(Trim(NF_Main.tbFolderTraitCnt.Text)) > 0 AndAlso (CInt(NF_Main.tbFolderTraitCnt.Text) + TCounter) > 0 Then
                ' Sum of Traits formula
                Dim myAvg As Double = (CInt(NF_Main.tbFolderTraitSum.Text) + TSum) / (CInt(NF_Main.tbFolderTraitCnt.Text) + TCounter)
                ' This relies on CalcChiefFolderTraits having filled the NF_Main boxes last, since
                ' the Eval and FitRep folder routines write the same boxes.
                NF_Chief.tbCSumGrpAvg.Text = myAvg.ToString("f")
            Else
                NF_Chief.tbCSumGrpAvg.Text = TAvg.ToString("f")
            End If
        End If

    End Sub ' End of CalcChiefIndTrait function


    ' CalcChiefSumGrp
    ' This function calculates the total number of traits and 
    ' the sum of the traits
    ' used to calculate a total trait average
    Public Sub CalcChiefSumGrp()

        'Tally how many traits exist
        'Trait Counter
        Dim TCounter As Integer = 0
        'Traid Summary
        Dim TSum As Integer = 0

        'Look for Chief reports and add to the grouping value
        'We will track the number and sum of traits for all Chief reports
        'NOTE: if value is null we are not adding to the count
        '------------------------------------------------------------------------------
        'COUNT THE TRAITS AND TRAIT SUM OF REPORTS IN THE FOLDER
        If Len(My.Settings.DBPath) > 0 Then
            'Database connection
            Dim mbuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(mbuilder)

            'Create connection
            Dim tempConnection As New OleDbConnection(mbuilder.ConnectionString)
            'Open connection
            tempConnection.Open()
            'Create Command
            'Command to read all Chief rows in Reports for the parent folder
            Dim tempCommand As New OleDbCommand("Select * from Reports where parent = ? and reporttype = 'Chief' ", tempConnection)
            tempCommand.Parameters.Clear()
            ' All stored Chief rows in the folder are read, including the current report as last
            ' saved.
            tempCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)

            Dim tempReader As OleDbDataReader = tempCommand.ExecuteReader()

            'Loop through the reports
            Do While tempReader.Read()

                'We are not going to display the trait in NF_Main
                '   We will just calculate the total number of traits and the 
                '   sum of the traits
                If Not IsDBNull(tempReader.Item("prof")) Then
                    If CInt(tempReader.Item("prof")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("prof"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("eo")) Then
                    If CInt(tempReader.Item("eo")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("eo"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mil")) Then
                    If CInt(tempReader.Item("mil")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mil"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("team")) Then
                    If CInt(tempReader.Item("team")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("team"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("mis")) Then
                    If CInt(tempReader.Item("mis")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("mis"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("lead")) Then
                    If CInt(tempReader.Item("lead")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("lead"))
                    End If
                End If

                If Not IsDBNull(tempReader.Item("tac")) Then
                    If CInt(tempReader.Item("tac")) > 0 Then
                        TCounter = TCounter + 1
                        TSum = TSum + CInt(tempReader.Item("tac"))
                    End If
                End If

            Loop
            tempReader.Close()
            tempConnection.Close()
            tempConnection.Dispose()

        End If

        ' Record total number of traits to NF_Summary
        NF_Summary.tbSTrait.Text = TCounter
        NF_Summary.tbSTraitSum.Text = TSum

    End Sub ' End of CalcChiefSumGrp subroutine

    'This function calcs promotion recommendation
    '   Need to get records from DB
    Public Sub CalcPromSummary()

        'Tally how many trait recommends exist
        Dim SPCounter As Integer = 0
        Dim PGCounter As Integer = 0
        Dim PMCounter As Integer = 0
        Dim MPCounter As Integer = 0
        Dim EPCounter As Integer = 0


        '---------------------------------------------------------------------------------
        'Individual Trait Average - PromoSummary Average (Blocks 42 and 44)
        '   When calculating SumGroup Average on existing data
        '       Will find the average number of recommends to date when adding a new report

        'Promotion recommend
        If Len(My.Settings.DBPath) > 0 Then
            'Database connection
            Dim mbuilder As OleDbConnectionStringBuilder = AddDataSourceDBPath()
            AddDBProvider(mbuilder)

            'Create connection
            Dim tempConnection As New OleDbConnection(mbuilder.ConnectionString)
            'Open connection
            tempConnection.Open()
            'Create Command
            'Command to read the other rows of this report type in Reports for the parent folder
            Dim tempCommand As New OleDbCommand("Select * from Reports where parent = ? and reporttype = ? and reportid <> ? ", tempConnection)
            ' The three values must be added in the same order as the three ? marks: parent, then
            ' reporttype, then reportid.
            tempCommand.Parameters.Clear()
            tempCommand.Parameters.AddWithValue("parent", "a " & NF_Main.tbFolderSelection.Text)
            ' The report type comes from NF_Main, so this one routine serves Eval, FitRep and
            ' Chief folders alike.
            tempCommand.Parameters.AddWithValue("reporttype", NF_Main.tbRptType.Text)
            ' The current report is left out, so its own recommendation is not in these tallies.
            tempCommand.Parameters.AddWithValue("reportid", CInt(NF_Main.tbRptId.Text))

            Dim tempReader As OleDbDataReader = tempCommand.ExecuteReader()

            'Loop throught the opened report group - NOT INCLUDING CURRENT REPORT
            Do While (tempReader.Read())

                If Not IsDBNull(tempReader.Item("PromotionRecom")) Then
                    ' Codes 1 to 5 fill the SP, PG, PM, MP and EP counters in that order. Null and
                    ' any other code are skipped and counted nowhere.
                    Select Case CInt(tempReader.Item("PromotionRecom"))

                        Case 1
                            SPCounter = SPCounter + 1
                        Case 2
                            PGCounter = PGCounter + 1
                        Case 3
                            PMCounter = PMCounter + 1
                        Case 4
                            MPCounter = MPCounter + 1
                        Case 5
                            EPCounter = EPCounter + 1

                    End Select

                End If

            Loop

            'Close the database connection
            tempReader.Close()
            tempConnection.Close()
            tempConnection.Dispose()

        End If

        'Summary Promotion recommendation
        NF_Main.tbPromSP.Text = CStr(SPCounter)
        ' All five boxes are rewritten on every call, so with no database path set they all show
        ' 0.
        NF_Main.tbPromPG.Text = CStr(PGCounter)
        NF_Main.tbPromPM.Text = CStr(PMCounter)
        NF_Main.tbPromMP.Text = CStr(MPCounter)
        NF_Main.tbPromEP.Text = CStr(EPCounter)

    End Sub


End Module
