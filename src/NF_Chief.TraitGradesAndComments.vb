Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class NF_Chief
    Inherits Form


    ''' <summary>
    ''' Acts only when ActiveControl is a TextBox. Any other control is left untouched.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        Clipboard.SetDataObject(DirectCast(ActiveControl, TextBox).SelectedText)
        Dim s As String = ActiveControl.Text
        Dim selStart = DirectCast(ActiveControl, TextBox).SelectionStart
        ' Mono's SelectionLength counts too many when the selection crosses a wrapped line, so the
        ' length is taken from the selected text.
        Dim selLen = DirectCast(ActiveControl, TextBox).SelectedText.Length
        ' The selection is removed from a copy of the text, and the whole text is then assigned
        ' back, which resets the caret.
        s = s.Remove(selStart, selLen)
        ' Mono throws replacing the text under a selection over scrolled lines, so the selection goes first.
        DirectCast(ActiveControl, TextBox).SelectionLength = 0
        ActiveControl.Text = s
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return

        Clipboard.SetDataObject(DirectCast(ActiveControl, TextBox).SelectedText)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        Dim iData As IDataObject
        iData = Clipboard.GetDataObject()

        'Paste if there is text in the clipboard

        If iData.GetDataPresent(DataFormats.Text) Then
            ' Assigning SelectedText replaces the current selection, or inserts at the caret when
            ' nothing is selected.
            DirectCast(ActiveControl, TextBox).SelectedText = CStr(iData.GetData(DataFormats.Text))
        End If
    End Sub

    ''' <summary>
    ''' Removes the selection without touching the clipboard. An empty selection leaves the text
    ''' unchanged.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If TypeOf ActiveControl IsNot TextBox Then Return
        Dim s As String = ActiveControl.Text
        Dim selStart = DirectCast(ActiveControl, TextBox).SelectionStart
        Dim selLen = DirectCast(ActiveControl, TextBox).SelectedText.Length
        s = s.Remove(selStart, selLen)
        ' Mono throws replacing the text under a selection over scrolled lines, so the selection goes first.
        DirectCast(ActiveControl, TextBox).SelectionLength = 0
        ActiveControl.Text = s
    End Sub

    Private Sub InternetHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InternetHelpToolStripMenuItem.Click
        HelpToolStripMenuItem_Click()
    End Sub


    Private Sub CoCDateCounseled_TextChanged(sender As Object, e As EventArgs) Handles coCDateCounseled.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub CoCDateCounseled_Leave(sender As Object, e As EventArgs) Handles coCDateCounseled.Leave
        ' The counselled date is stored uppercased and trimmed once focus leaves.
        coCDateCounseled.Text = UCase(Trim(coCDateCounseled.Text))

    End Sub

    ''' <summary>
    ''' Fills the leadership description and value from the performBlockArray entry of the Lead
    ''' trait whose PerformGd matches the chosen grade text exactly.
    ''' </summary>
    Private Sub TbCLEADTraitGd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCLEADTraitGd.SelectedIndexChanged
        Dim selectedTrait As String
        DataHasChanged = True
        selectedTrait = coCLEADTraitGd.SelectedItem
        If Not selectedTrait Is Nothing Then
            ' Use the selected item's text as the title.
            Dim traitTitle As String = coCLEADTraitGd.SelectedItem.ToString()
            Dim thePerformBlockClass As New PerformBlockClass
            thePerformBlockClass = performBlockArray.Find(Function(PerformBlock) PerformBlock.PerformTrt = "Lead" AndAlso PerformBlock.PerformGd = traitTitle)
            tbCLeadTraitDn.Text = thePerformBlockClass.PerformDn
            cbCLead.Text = thePerformBlockClass.PerformVal
        End If
        ' The trait total is recalculated even when the selection is cleared, so it reflects the
        ' removal.
        CalcChiefIndTrait()
    End Sub

    ''' <summary>
    ''' Same lookup as the leadership trait, feeding tbCTacTraitDn and cbCTac.
    ''' </summary>
    Private Sub TbCTACTraitGd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCTACTraitGd.SelectedIndexChanged
        Dim selectedTrait As String
        DataHasChanged = True
        selectedTrait = coCTACTraitGd.SelectedItem
        If Not selectedTrait Is Nothing Then
            ' Use the selected item's text as the title.
            Dim traitTitle As String = coCTACTraitGd.SelectedItem.ToString()
            Dim thePerformBlockClass As New PerformBlockClass
            thePerformBlockClass = performBlockArray.Find(Function(PerformBlock) PerformBlock.PerformTrt = "TAC" AndAlso PerformBlock.PerformGd = traitTitle)
            tbCTacTraitDn.Text = thePerformBlockClass.PerformDn
            cbCTac.Text = thePerformBlockClass.PerformVal
        End If
        CalcChiefIndTrait()
    End Sub

    ''' <summary>
    ''' Same lookup, feeding tbCProfTraitDn and cbCProf.
    ''' </summary>
    Private Sub TbCPROFTraitGd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCPROFTraitGd.SelectedIndexChanged
        Dim selectedTrait As String
        DataHasChanged = True
        selectedTrait = coCPROFTraitGd.SelectedItem
        If Not selectedTrait Is Nothing Then
            ' Use the selected item's text as the title.
            Dim traitTitle As String = coCPROFTraitGd.SelectedItem.ToString()
            Dim thePerformBlockClass As New PerformBlockClass
            thePerformBlockClass = performBlockArray.Find(Function(PerformBlock) PerformBlock.PerformTrt = "PROF" AndAlso PerformBlock.PerformGd = traitTitle)
            tbCProfTraitDn.Text = thePerformBlockClass.PerformDn
            cbCProf.Text = thePerformBlockClass.PerformVal
        End If
        CalcChiefIndTrait()
    End Sub

    ''' <summary>
    ''' Same lookup, feeding tbCMisTraitDn and cbCMis.
    ''' </summary>
    Private Sub TbCMISTraitGd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCMISTraitGd.SelectedIndexChanged
        Dim selectedTrait As String
        DataHasChanged = True
        selectedTrait = coCMISTraitGd.SelectedItem
        If Not selectedTrait Is Nothing Then
            ' Use the selected item's text as the title.
            Dim traitTitle As String = coCMISTraitGd.SelectedItem.ToString()
            Dim thePerformBlockClass As New PerformBlockClass
            thePerformBlockClass = performBlockArray.Find(Function(PerformBlock) PerformBlock.PerformTrt = "MIS" AndAlso PerformBlock.PerformGd = traitTitle)
            tbCMisTraitDn.Text = thePerformBlockClass.PerformDn
            cbCMis.Text = thePerformBlockClass.PerformVal
        End If
        CalcChiefIndTrait()
    End Sub

    ''' <summary>
    ''' Same lookup, feeding tbCEOTraitDn and cbCEO.
    ''' </summary>
    Private Sub TbCEOTraitGd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCEOTraitGd.SelectedIndexChanged
        Dim selectedTrait As String
        DataHasChanged = True
        selectedTrait = coCEOTraitGd.SelectedItem
        If Not selectedTrait Is Nothing Then
            ' Use the selected item's text as the title.
            Dim traitTitle As String = coCEOTraitGd.SelectedItem.ToString()
            Dim thePerformBlockClass As New PerformBlockClass
            thePerformBlockClass = performBlockArray.Find(Function(PerformBlock) PerformBlock.PerformTrt = "EO" AndAlso PerformBlock.PerformGd = traitTitle)
            tbCEOTraitDn.Text = thePerformBlockClass.PerformDn
            cbCEO.Text = thePerformBlockClass.PerformVal
        End If
        CalcChiefIndTrait()
    End Sub

    ''' <summary>
    ''' Same lookup, feeding tbCTeamTraitDn and cbCTeam.
    ''' </summary>
    Private Sub TbCTEAMTraitGd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCTEAMTraitGd.SelectedIndexChanged
        Dim selectedTrait As String
        DataHasChanged = True
        selectedTrait = coCTEAMTraitGd.SelectedItem
        If Not selectedTrait Is Nothing Then
            ' Use the selected item's text as the title.
            Dim traitTitle As String = coCTEAMTraitGd.SelectedItem.ToString()
            Dim thePerformBlockClass As New PerformBlockClass
            thePerformBlockClass = performBlockArray.Find(Function(PerformBlock) PerformBlock.PerformTrt = "TEAM" AndAlso PerformBlock.PerformGd = traitTitle)
            tbCTeamTraitDn.Text = thePerformBlockClass.PerformDn
            cbCTeam.Text = thePerformBlockClass.PerformVal
        End If
        CalcChiefIndTrait()
    End Sub

    ''' <summary>
    ''' Same lookup, feeding tbCMilTraitDn and cbCMil.
    ''' </summary>
    Private Sub TbCMILTraitGd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCMILTraitGd.SelectedIndexChanged
        Dim selectedTrait As String
        DataHasChanged = True
        selectedTrait = coCMILTraitGd.SelectedItem
        If Not selectedTrait Is Nothing Then
            ' Use the selected item's text as the title.
            Dim traitTitle As String = coCMILTraitGd.SelectedItem.ToString()
            Dim thePerformBlockClass As New PerformBlockClass
            thePerformBlockClass = performBlockArray.Find(Function(PerformBlock) PerformBlock.PerformTrt = "MIL" AndAlso PerformBlock.PerformGd = traitTitle)
            tbCMilTraitDn.Text = thePerformBlockClass.PerformDn
            cbCMil.Text = thePerformBlockClass.PerformVal
        End If
        CalcChiefIndTrait()
    End Sub


    ''' <summary>
    ''' Trims this box to its first two displayed rows when focus leaves. Rows are counted as the
    ''' box wraps them, so the limit depends on the box width as well as on line breaks.
    ''' </summary>
    Private Sub CbCLEADDN1_Leave(sender As Object, e As EventArgs) Handles cbCLEADDN1.Leave
        'Cut comment1 down to two lines

        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCLEADDN1.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCLEADDN1.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCLEADDN1.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCLEADDN1.SelectionStart = selStart
                ' Worked example: 150 characters with the third row starting at index 120 gives a
                ' selection of 30, so everything from the third row to the end is removed.
                cbCLEADDN1.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                ' Replacing the selection raises TextChanged, which recounts the rows and may show
                ' the error label again.
                cbCLEADDN1.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        ' The label is hidden after the cut, so it stays hidden whatever the TextChanged raised by
        ' the cut decided.
        lblCommentError1.Visible = False

    End Sub

    ''' <summary>
    ''' Typing past two rows only shows the warning. The text is cut back later, in the Leave
    ''' handler.
    ''' </summary>
    Private Sub CbCLEADDN1_TextChanged(sender As Object, e As EventArgs) Handles cbCLEADDN1.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCLEADDN1.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError1.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut as cbCLEADDN1, paired with lblCommentError2.
    ''' </summary>
    Private Sub CbCLEADDN2_Leave(sender As Object, e As EventArgs) Handles cbCLEADDN2.Leave
        'Cut comment1 down to two lines

        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCLEADDN2.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCLEADDN2.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCLEADDN2.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCLEADDN2.SelectionStart = selStart
                cbCLEADDN2.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCLEADDN2.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError2.Visible = False
    End Sub

    Private Sub CbCLEADDN2_TextChanged(sender As Object, e As EventArgs) Handles cbCLEADDN2.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCLEADDN2.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError2.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError3.
    ''' </summary>
    Private Sub CbCLEADDN3_Leave(sender As Object, e As EventArgs) Handles cbCLEADDN3.Leave
        'Cut comment1 down to two lines

        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCLEADDN3.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCLEADDN3.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCLEADDN3.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCLEADDN3.SelectionStart = selStart
                cbCLEADDN3.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCLEADDN3.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError3.Visible = False
    End Sub

    Private Sub CbCLEADDN3_TextChanged(sender As Object, e As EventArgs) Handles cbCLEADDN3.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCLEADDN3.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError3.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError4.
    ''' </summary>
    Private Sub CbCTACDN1_Leave(sender As Object, e As EventArgs) Handles cbCTACDN1.Leave
        'Cut comment1 down to two lines

        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCTACDN1.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCTACDN1.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCTACDN1.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCTACDN1.SelectionStart = selStart
                cbCTACDN1.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCTACDN1.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError4.Visible = False
    End Sub

    Private Sub CbCTACDN1_TextChanged(sender As Object, e As EventArgs) Handles cbCTACDN1.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCTACDN1.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError4.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError5.
    ''' </summary>
    Private Sub CbCTACDN2_Leave(sender As Object, e As EventArgs) Handles cbCTACDN2.Leave
        'Cut comment1 down to two lines

        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCTACDN2.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCTACDN2.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCTACDN2.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCTACDN2.SelectionStart = selStart
                cbCTACDN2.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCTACDN2.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError5.Visible = False
    End Sub

    Private Sub CbCTACDN2_TextChanged(sender As Object, e As EventArgs) Handles cbCTACDN2.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCTACDN2.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError5.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError6.
    ''' </summary>
    Private Sub CbCTACDN3_Leave(sender As Object, e As EventArgs) Handles cbCTACDN3.Leave
        'Cut comment1 down to two lines

        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCTACDN3.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCTACDN3.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCTACDN3.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCTACDN3.SelectionStart = selStart
                cbCTACDN3.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCTACDN3.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError6.Visible = False
    End Sub

    Private Sub CbCTACDN3_TextChanged(sender As Object, e As EventArgs) Handles cbCTACDN3.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCTACDN3.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError6.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError7.
    ''' </summary>
    Private Sub CbCPROFDN1_Leave(sender As Object, e As EventArgs) Handles cbCPROFDN1.Leave
        'Cut comment1 down to two lines
        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCPROFDN1.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCPROFDN1.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCPROFDN1.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCPROFDN1.SelectionStart = selStart
                cbCPROFDN1.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCPROFDN1.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError7.Visible = False
    End Sub

    Private Sub CbCPROFDN1_TextChanged(sender As Object, e As EventArgs) Handles cbCPROFDN1.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCPROFDN1.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError7.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError8.
    ''' </summary>
    Private Sub CbCPROFDN2_Leave(sender As Object, e As EventArgs) Handles cbCPROFDN2.Leave
        'Cut comment1 down to two lines
        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCPROFDN2.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCPROFDN2.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCPROFDN2.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCPROFDN2.SelectionStart = selStart
                cbCPROFDN2.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCPROFDN2.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError8.Visible = False
    End Sub

    Private Sub CbCPROFDN2_TextChanged(sender As Object, e As EventArgs) Handles cbCPROFDN2.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCPROFDN2.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError8.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError9.
    ''' </summary>
    Private Sub CbCPROFDN3_Leave(sender As Object, e As EventArgs) Handles cbCPROFDN3.Leave
        'Cut comment1 down to two lines
        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCPROFDN3.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCPROFDN3.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCPROFDN3.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCPROFDN3.SelectionStart = selStart
                cbCPROFDN3.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCPROFDN3.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError9.Visible = False
    End Sub

    Private Sub CbCPROFDN3_TextChanged(sender As Object, e As EventArgs) Handles cbCPROFDN3.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCPROFDN3.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError9.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError10.
    ''' </summary>
    Private Sub CbCMISDN1_Leave(sender As Object, e As EventArgs) Handles cbCMISDN1.Leave
        'Cut comment1 down to two lines
        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCMISDN1.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCMISDN1.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCMISDN1.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCMISDN1.SelectionStart = selStart
                cbCMISDN1.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCMISDN1.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError10.Visible = False
    End Sub

    Private Sub CbCMISDN1_TextChanged(sender As Object, e As EventArgs) Handles cbCMISDN1.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCMISDN1.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError10.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError11.
    ''' </summary>
    Private Sub CbCMISDN2_Leave(sender As Object, e As EventArgs) Handles cbCMISDN2.Leave
        'Cut comment1 down to two lines
        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCMISDN2.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCMISDN2.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCMISDN2.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCMISDN2.SelectionStart = selStart
                cbCMISDN2.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCMISDN2.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError11.Visible = False
    End Sub

    Private Sub CbCMISDN2_TextChanged(sender As Object, e As EventArgs) Handles cbCMISDN2.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCMISDN2.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError11.Visible = If(selLineCount > 2, True, False)
    End Sub

    ''' <summary>
    ''' Same two-row cut, paired with lblCommentError12.
    ''' </summary>
    Private Sub CbCMISDN3_Leave(sender As Object, e As EventArgs) Handles cbCMISDN3.Leave
        'Cut comment1 down to two lines
        Dim selStart As Integer
        Dim selLineIndex As Integer
        Dim selLineCount As Long
        Dim theCurrLen As Integer

        theCurrLen = Len(cbCMISDN3.Text)

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCMISDN3.Handle, EM_GETLINECOUNT, 0, 0)
        If selLineCount > 2 Then
            'Get the character index of the third line
            selLineIndex = SendMessage(cbCMISDN3.Handle, EM_LINEINDEX, 2, 0)
            If selLineIndex > 0 Then
                selStart = selLineIndex  ' Starting position
                cbCMISDN3.SelectionStart = selStart
                cbCMISDN3.SelectionLength = theCurrLen - selLineIndex       'Number of characters to be cut
                cbCMISDN3.SelectedText = Nothing       'Set selected text to nothing

            End If
        End If

        lblCommentError12.Visible = False
    End Sub

    Private Sub CbCMISDN3_TextChanged(sender As Object, e As EventArgs) Handles cbCMISDN3.TextChanged
        Dim selLineCount As Long

        DataHasChanged = True

        'Get the line count (No. of displayed rows in text box)
        selLineCount = SendMessage(cbCMISDN3.Handle, EM_GETLINECOUNT, 0, 0)

        'Display the comment error message, if count is > 2

        lblCommentError12.Visible = If(selLineCount > 2, True, False)
    End Sub


    Private Sub TbCRRSLastName_TextChanged(sender As Object, e As EventArgs) Handles tbCRRSLastName.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbCRRSLastName_Leave(sender As Object, e As EventArgs) Handles tbCRRSLastName.Leave
        'Updates the RS Name when the Last Name textbox is exited

        If Len(Trim(tbCRRSLastName.Text)) = 0 Then

            tbCRRSFI.Text = ""
            tbCRRSMI.Text = ""
        End If

        tbCRRSLastName.Text = UCase(Trim(tbCRRSLastName.Text))
        ' CStr of a missing grade selection gives an empty string, so the grade is left out of the
        ' summary rather than causing an error.
        tbCRSInfo.Text = CombineRSInfoStr(tbCRRSFI.Text, tbCRRSMI.Text, tbCRRSLastName.Text, Trim(CStr(coCRRSGrade.SelectedItem)), tbCRRSCommand.Text, Trim(tbCRRSUIC.Text))

    End Sub

    Private Sub TbCRRSFI_TextChanged(sender As Object, e As EventArgs) Handles tbCRRSFI.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbCRRSFI_Leave(sender As Object, e As EventArgs) Handles tbCRRSFI.Leave
        'Updates the RS Name when the First Name textbox is exited


        If Len(Trim(tbCRRSLastName.Text)) = 0 Then

            tbCRRSFI.Text = ""
            tbCRRSMI.Text = ""
        End If

        ' The first initial is uppercased only after the empty-last-name check, so a cleared value
        ' stays empty.
        tbCRRSFI.Text = UCase(Trim(tbCRRSFI.Text))
        tbCRSInfo.Text = CombineRSInfoStr(tbCRRSFI.Text, tbCRRSMI.Text, tbCRRSLastName.Text, Trim(CStr(coCRRSGrade.SelectedItem)), tbCRRSCommand.Text, Trim(tbCRRSUIC.Text))
    End Sub

    Private Sub TbCRRSMI_TextChanged(sender As Object, e As EventArgs) Handles tbCRRSMI.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbCRRSMI_Leave(sender As Object, e As EventArgs) Handles tbCRRSMI.Leave
        'Updates the RS Name when the Middle Initial textbox is exited

        If Len(Trim(tbCRRSLastName.Text)) = 0 Then

            tbCRRSFI.Text = ""
            tbCRRSMI.Text = ""
        End If

        tbCRRSMI.Text = UCase(Trim(tbCRRSMI.Text))

        ' The middle initial is normalised by length. One character is kept as is. Three
        ' characters are kept only if they are "NMN". An empty value becomes "NMN" when a name
        ' exists. Any other length keeps only its first character, so "AB" becomes "A".
        Select Case Len(tbCRRSMI.Text)
            Case 1    ' Single Intial given
                'do nothing

            Case 3    ' check for NMN
                If UCase(Trim(tbCRRSMI.Text)) <> "NMN" Then
                    'Initial given has illegal length -- use only first Initial given
                    tbCRRSMI.Text = Mid(tbCRRSMI.Text, 1, 1)
                End If
            Case 0
                ' Reached only when the middle initial box is empty after trimming.
                If tbCRRSFI.Text <> "" OrElse tbCRRSLastName.Text <> "" Then
                    tbCRRSMI.Text = "NMN"
                End If
            Case Else
                'Initial given has illegal length -- use only first Initial given
                tbCRRSMI.Text = Mid(Trim(tbCRRSMI.Text), 1, 1)
        End Select
        tbCRSInfo.Text = CombineRSInfoStr(tbCRRSFI.Text, tbCRRSMI.Text, tbCRRSLastName.Text, Trim(CStr(coCRRSGrade.SelectedItem)), tbCRRSCommand.Text, Trim(tbCRRSUIC.Text))
    End Sub

    Private Sub CoCRRSGrade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCRRSGrade.SelectedIndexChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' With no grade selected, SelectedItem is set to an empty string. Otherwise the chosen item is
    ''' uppercased and trimmed.
    ''' </summary>
    Private Sub CoCRRSGrade_Leave(sender As Object, e As EventArgs) Handles coCRRSGrade.Leave
        'Updates the RS Name when the Grade textbox is exited
        coCRRSGrade.SelectedItem = If(coCRRSGrade.SelectedIndex = -1, "", UCase(Trim(coCRRSGrade.SelectedItem.ToString)))
        tbCRSInfo.Text = CombineRSInfoStr(tbCRRSFI.Text, tbCRRSMI.Text, tbCRRSLastName.Text, Trim(CStr(coCRRSGrade.SelectedItem)), tbCRRSCommand.Text, Trim(tbCRRSUIC.Text))

    End Sub

    ''' <summary>
    ''' Leaving the box marks the form changed even when the text was not edited.
    ''' </summary>
    Private Sub TbCRRSCommand_Leave(sender As Object, e As EventArgs) Handles tbCRRSCommand.Leave
        'Updates the RS Name when the Command textbox is exited
        tbCRRSCommand.Text = UCase(Trim(tbCRRSCommand.Text))
        DataHasChanged = True
        'Update the rSInfo string
        tbCRSInfo.Text = CombineRSInfoStr(tbCRRSFI.Text, tbCRRSMI.Text, tbCRRSLastName.Text, Trim(CStr(coCRRSGrade.SelectedItem)), tbCRRSCommand.Text, Trim(tbCRRSUIC.Text))
    End Sub

    Private Sub TbCRRSCommand_TextChanged(sender As Object, e As EventArgs) Handles tbCRRSCommand.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbCRRSUIC_TextChanged(sender As Object, e As EventArgs) Handles tbCRRSUIC.TextChanged
        DataHasChanged = True
        ' Setting Text here runs on every keystroke and raises TextChanged again. The box always
        ' holds uppercase text with no spaces at either end.
        tbCRRSUIC.Text = If(tbCRRSUIC.Text IsNot "", UCase(Trim(tbCRRSUIC.Text)), "")
    End Sub

    ''' <summary>
    ''' Checks run in order: present, exactly 5 characters, first four digits, then the last
    ''' character. Only the first failure is reported.
    ''' </summary>
    Private Sub TbCRRSUIC_Leave(sender As Object, e As EventArgs) Handles tbCRRSUIC.Leave
        'Updates the RS Name when the Unit Ident textbox is exited

        If Trim(tbCRRSUIC.Text) IsNot Nothing AndAlso Len(Trim(tbCRRSUIC.Text)) > 0 Then
            ' The length check uses the untrimmed text, while the pattern checks use the trimmed
            ' text.
            If Len(tbCRRSUIC.Text) <> 5 Then
                MsgBox("UIC Must be 5 characters long ", vbCritical, "BELREBEX Error")
            ElseIf Regex.IsMatch(Trim(tbCRRSUIC.Text), "^[0-9]{4}", RegexOptions.None, TimeSpan.FromMilliseconds(100)) = False Then
                MsgBox("First 4 characters of UIC must be numeric", vbCritical, "BELREBEX Error")
            ElseIf Regex.IsMatch(Trim(tbCRRSUIC.Text), "[0-9A-Z]$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) = False Then
                MsgBox("5th character of UIC must be alphanumeric", vbCritical, "BELREBEX Error")
            ElseIf Regex.IsMatch(Trim(tbCRRSUIC.Text), "^[0-9]{4}[0-9A-Z]$", RegexOptions.None, TimeSpan.FromMilliseconds(100)) = False Then
                MsgBox("UIC is invald", vbCritical, "BELREBEX Error")
            Else
                'Update the CRSInfo string
                tbCRSInfo.Text = CombineRSInfoStr(tbCRRSFI.Text, tbCRRSMI.Text, tbCRRSLastName.Text, Trim(CStr(coCRRSGrade.SelectedItem)), tbCRRSCommand.Text, Trim(tbCRRSUIC.Text))

            End If
        Else
            ' Whitespace-only input counts as missing, because the trimmed length is zero.
            MsgBox("UIC Is Required", vbCritical, "BELREBEX Error")
        End If
    End Sub

    ''' <summary>
    ''' Builds the reporting senior summary as "Last, First Middle, Grade, Command, UIC", leaving
    ''' out empty parts.
    ''' </summary>
    Private Function CombineRSInfoStr(Optional firstInit As String = "", Optional middleInit As String = "",
                              Optional lastName As String = "", Optional theGrade As String = "", Optional theCommand As String = "", Optional theUnitIdentCode As String = "") As String


        Dim RFullStr As New StringBuilder("")
        'Combine the LastName,Firstname Init Middle Init, grade, etc into reporting senior final rating string
        'If all other items are given they are concatnated into a single string

        If lastName <> "" Then
            RFullStr.Append(Trim(lastName))
        End If
        If firstInit <> "" Then
            If RFullStr.ToString <> "" Then
                RFullStr.Append(", ")
            End If
            RFullStr.Append(Trim(firstInit))
        End If
        ' A middle initial is dropped when neither name is given. It becomes "NMN" when a name
        ' exists but no middle initial does.
        If middleInit <> "" AndAlso (lastName = "" AndAlso firstInit = "") Then
            middleInit = ""
        ElseIf middleInit = "" AndAlso (lastName <> "" OrElse firstInit <> "") Then
            middleInit = "NMN"
        End If
        If middleInit <> "" AndAlso RFullStr.ToString <> "" Then
            RFullStr.Append(" ")
            RFullStr.Append(Trim(middleInit))
        End If
        ' Worked example: ("J", "", "SMITH", "LCDR", "CMD", "12345") gives "SMITH, J NMN, LCDR,
        ' CMD, 12345".
        If theGrade <> "" Then
            If RFullStr.ToString <> "" Then
                RFullStr.Append(", ")
            End If
            RFullStr.Append(Trim(theGrade))
        End If
        If theCommand <> "" Then
            If RFullStr.ToString <> "" Then
                RFullStr.Append(", ")
            End If
            RFullStr.Append(Trim(theCommand))
        End If
        If theUnitIdentCode <> "" Then
            If RFullStr.ToString <> "" Then
                RFullStr.Append(", ")
            End If
            RFullStr.Append(Trim(theUnitIdentCode))
        End If


        CombineRSInfoStr = RFullStr.ToString

    End Function

    Private Sub TbCRSAddress1_TextChanged(sender As Object, e As EventArgs) Handles tbCRSAddress1.TextChanged
        DataHasChanged = True
    End Sub

End Class
