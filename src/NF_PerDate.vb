''' <summary>
''' A form for listing, adding, editing and deleting rows of class, grade and date values, with the
''' data work done by PerDateControllerModule. Add and Edit each reveal a panel, and the matching
''' Save calls the module's insert or update routine, hides the panel and repopulates the grid. Edit
''' and Delete read columns 0, 1 and 2 of the row holding the first selected cell, so both depend on
''' that column order.
''' </summary>
Public Class NF_PerDate
    Private Sub NF_PerDate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Populate the data grid when the form loads
        PerDateControllerModule.PopulatePerDate()
        PerDateControllerModule.PopulatePDClass()
        PerDateControllerModule.PopulatePDGrade()
        PerDateControllerModule.PopulatePDDate()
    End Sub

    Private Sub CmdAdd_Click(sender As System.Object, e As System.EventArgs) Handles cmdAdd.Click
        AddPanel.Visible = True
    End Sub

    Private Sub CmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        AddPanel.Visible = False
    End Sub

    Private Sub CmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Visible = False
        Me.Close()
    End Sub

    Private Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        PerDateControllerModule.InsertPerDate()
        AddPanel.Visible = False
        ' Repopulating after the insert lets the new row show in the grid.
        PerDateControllerModule.PopulatePerDate()
    End Sub

    Private Sub CmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdEdit.Click
        ' With nothing selected there is no row to read, so the handler returns before the edit
        ' panel opens.
        If DataGridView1.SelectedCells.Count = 0 Then
            Exit Sub
        End If
        ' Only the first selected cell's row is used, even when cells from several rows are
        ' selected.
        Dim SelectCell As Integer = DataGridView1.SelectedCells.Item(0).RowIndex
        EditPanel.Visible = True

        Select Case CStr(DataGridView1.Item(0, SelectCell).Value)
            Case "A"
                tbPClass.Text = "Active"
            Case "I"
                tbPClass.Text = "Reserve"
            Case "T"
                tbPClass.Text = "FTS"
        End Select

        tbPGrade.Text = DataGridView1.Item(1, SelectCell).Value
        tbPDate.Text = DataGridView1.Item(2, SelectCell).Value
    End Sub

    Private Sub CmdCancelEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelEdit.Click
        EditPanel.Visible = False
    End Sub

    Private Sub CmdSaveEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdSaveEdit.Click
        PerDateControllerModule.UpdatePerData()
        EditPanel.Visible = False
        PerDateControllerModule.PopulatePerDate()
    End Sub

    Private Sub CmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click
        If DataGridView1.SelectedCells.Count = 0 Then
            Exit Sub
        End If
        Dim SelectCell As Integer = DataGridView1.SelectedCells.Item(0).RowIndex
        ' The three values are read before the prompt and passed together to DeletePerData.
        Dim PDClass As String = DataGridView1.Item(0, SelectCell).Value
        Dim PDGrade As String = DataGridView1.Item(1, SelectCell).Value
        Dim PDDate As String = DataGridView1.Item(2, SelectCell).Value
        Dim DeleteAnswer As MsgBoxResult
        DeleteAnswer = MsgBox("Are you sure you want to delete?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "BELREBEX")
        ' Only a Yes answer deletes and refreshes; No leaves the grid unchanged.
        If DeleteAnswer = vbYes Then
            PerDateControllerModule.DeletePerData(PDClass, PDGrade, PDDate)
            PerDateControllerModule.PopulatePerDate()
        End If
    End Sub
End Class
