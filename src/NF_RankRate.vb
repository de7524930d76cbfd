' Maintains a rank/rating lookup table shown in a grid, with a hidden add panel for new entries
' and a confirmed delete for the selected row. A new entry is checked when focus leaves its
' textbox. The check derives a grade from the entry's ending and rejects duplicates, first by full
' text and then by rate plus grade. Only after these checks pass is Save enabled. Save inserts the
' entry, resets the panel and reloads the grid, and each confirmed delete also reloads the grid.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Public Class NF_RankRate
    Private Sub NF_RankRate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The grid is filled here on load and refilled after each save or confirmed delete.
        PopulateRankRate()

    End Sub

    Private Sub CmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        ' Opening the panel always starts from an empty entry.
        AddPanel.Visible = True
        tbRRankRate.ResetText()
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        tbRRankRate.ResetText()
        AddPanel.Visible = False
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Visible = False
        Me.Close()
    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' The textbox is cleared and the panel hidden only after the insert call, and the grid is
        ' reloaded last so it shows the new row.
        InsertRankRate()

        tbRRankRate.ResetText()
        AddPanel.Visible = False

        PopulateRankRate()
    End Sub

    Private Sub CmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        Dim RowNum As Integer

        ' With nothing selected there is no row to read, so the handler does nothing.
        If DataGridView1.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        ' Only the row of the first selected cell is used, so one row is deleted per click. Its
        ' values are read by column position 0, 1 and 2, so the grid's column order must match.
        RowNum = DataGridView1.SelectedCells(0).RowIndex

        Dim DGVOffEnl As String = CStr(DataGridView1.Item(0, RowNum).Value)
        Dim DGVRRate As String = CStr(DataGridView1.Item(1, RowNum).Value)

        Dim DGVGrade As String = CStr(DataGridView1.Item(2, RowNum).Value)

        ' Both branches delete in the same way on Yes, and the assignment check only changes the
        ' warning text. A No answer leaves the table and grid unchanged.
        If AssignedEnlistedRating(DGVRRate) = True Then
            Dim Rslt As Integer = MsgBox("""" + DGVRRate + """ is currently Assigned to a member;" + vbNewLine + vbTab + "Are you sure you want to delete it?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "BELREBEX - Add Rank/Rating")
            If Rslt = CType(MsgBoxResult.Yes, Integer) Then
                DeleteRateRank(DGVOffEnl, DGVRRate, DGVGrade)
                PopulateRankRate()
            End If
        Else
            Dim Rslt As Integer = MsgBox("Are you sure you want to delete """ + DGVRRate + """?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "BELREBEX - Delete Rank/Rating")
            If Rslt = CType(MsgBoxResult.Yes, Integer) Then
                DeleteRateRank(DGVOffEnl, DGVRRate, DGVGrade)
                PopulateRankRate()
            End If
        End If
    End Sub

    'This subroutine is used to validate the user input
    'when adding a rate and rank. It also checks to see
    'if the rate and rank already exists before continuing
    Private Sub TbRRankRate_Leave(sender As Object, e As EventArgs) Handles tbRRankRate.Leave

        Dim RR As String
        Dim rRate As String
        Dim rGrade As String
        ' Save starts disabled and is re-enabled only at the end once every check passes. Any
        ' early Exit Sub leaves it off, so a rejected entry cannot be saved.
        cmdSave.Enabled = False

        ' Validate R&R Rate textbox string; if empty - exit
        If (Not String.Equals(tbRRankRate.Text, DirectCast(Nothing, String))) And (tbRRankRate.TextLength <> 0) Then

            ' Upper-casing before the lookups makes the duplicate checks and grade endings ignore
            ' the case the user typed.
            tbRRankRate.Text = tbRRankRate.Text.ToUpper()
            RR = tbRRankRate.Text

            Dim tmpRRRtg As New RankRateClass

            tmpRRRtg = rrRankRateArray.Find(Function(RRItem) RRItem.RankRate = RR)

            ' If the R&R is already in the table - exit.
            If Not IsDBNull(tmpRRRtg) Then
                If (tmpRRRtg IsNot Nothing) AndAlso (Len(Trim(CType(tmpRRRtg.RankRate, String))) > 0) Then
                    MsgBox("""" + RR + """ already exists in the Lookup Table", MsgBoxStyle.Exclamation, "BELREBEX - Add Rank/Rating")
                    Exit Sub
                End If
            End If

            ' DetermineGrade reads the upper-cased text, which is non-empty here as it requires.
            DetermineGrade()

            ' See if there's a valid grade in the TextBox
            If Len(Trim(tbRRGrade.Text)) = 0 OrElse Len(RR) < 2 Then
                MsgBox("""" + RR + """ is not a valid Enlisted Rating", MsgBoxStyle.Exclamation, "BELREBEX - Add Rank/Rating")
                Exit Sub
            End If
            rRate = ""

            Dim RaLen As Integer = 0

            rGrade = tbRRGrade.Text.ToString()

            ' The rate is the text minus its grade suffix. E4–E7 drop one character ("BM3" gives
            ' E4 and rate "BM"; "BMC" gives E7 and "BM"). Other grades drop two ("BMCS" gives E8
            ' and "BM"; "BMSN" gives E3 and "BM").
            Select Case rGrade
                Case "E4", "E5", "E6", "E7"
                    rRate = Mid(RR, 1, RR.Length - 1)
                Case Else
                    rRate = Mid(RR, 1, RR.Length - 2)
            End Select

            ' See if there's a valid RateAbv in the TextBox 
            RaLen = Len(rRate)

            ' If length is greater than 0, there is a valid RateAbv - check that
            ' the rate does not already have this grade in the lookup table
            If RaLen > 0 Then
                ' An entry is refused if another entry already has this rate at this grade. For
                ' example, "BM2" is refused when an entry with rate "BM" at E5 exists.
                tmpRRRtg = rrRankRateArray.Find(Function(RWItem) (RWItem.Grade = rGrade) AndAlso (RWItem.RateAbv = rRate.Trim()))

                ' If the RateAbv and Rank are already in the table - exit.
                If Not IsDBNull(tmpRRRtg) Then
                    If ((tmpRRRtg IsNot Nothing) AndAlso (Len(Trim(CType(tmpRRRtg.RankRate, String))) > 0)) Then
                        MsgBox("The Rate """ + rRate + """ already has an """ + rGrade + """ assigned", MsgBoxStyle.Exclamation, "BELREBEX - Add Rank/Rating")
                        Exit Sub
                    End If
                End If
            End If
            cmdSave.Enabled = True
        End If

    End Sub

    ' Function to determine and fill the GRADE textbox based upon
    ' the value entered by the user in the R&RRATE textbox.
    Private Sub DetermineGrade()
        Dim RankRate As String = tbRRankRate.Text
        tbRRGrade.ResetText()

        ' The grade is chosen by the last character, and Mid with start Len would fail on empty
        ' text, which the caller rules out. Digits need at least three characters, so Substring(0,
        ' 3) is in range. A "MID" prefix maps 4, 3, 2, 1 to E4, E3, E2, E1, while other digit
        ' endings map 3, 2, 1 to E4, E5, E6.
        Select Case Mid(RankRate, Len(RankRate), 1)
            Case "R"
                tbRRGrade.Text = "E1"
            Case "A"
                tbRRGrade.Text = "E2"
            Case "N"
                tbRRGrade.Text = "E3"
            Case "4"
                ' A "4" without the "MID" prefix sets Nothing, leaving the grade blank so the
                ' caller rejects the entry.
                tbRRGrade.Text = If((Len(RankRate) > 2 AndAlso RankRate.Substring(0, 3) = "MID"), "E4", Nothing)
            Case "3"
                If Len(RankRate) > 2 Then
                    If (RankRate.Substring(0, 3) = "MID") Then
                        tbRRGrade.Text = "E3"
                    Else
                        tbRRGrade.Text = "E4"
                    End If
                End If
            Case "2"
                If Len(RankRate) > 2 Then
                    If (RankRate.Substring(0, 3) = "MID") Then
                        tbRRGrade.Text = "E2"
                    Else
                        tbRRGrade.Text = "E5"
                    End If
                End If
            Case "1"
                If Len(RankRate) > 2 Then
                    If (RankRate.Substring(0, 3) = "MID") Then
                        tbRRGrade.Text = "E1"
                    Else
                        tbRRGrade.Text = "E6"
                    End If
                End If
            ' C, S and M map to E7, E8 and E9 only when the text has at least three characters;
            ' shorter text leaves the grade blank.
            Case "C"
                If Len(RankRate) > 2 Then
                    tbRRGrade.Text = "E7"
                End If
            Case "S"
                If Len(RankRate) > 2 Then
                    tbRRGrade.Text = "E8"
                End If
            Case "M"
                If Len(RankRate) > 2 Then
                    tbRRGrade.Text = "E9"
                End If
        End Select
    End Sub

End Class
