Imports System.Text.RegularExpressions

Partial Public Class NF_Chief
    Inherits System.Windows.Forms.Form

    Private Sub TbCRSAddress1_Leave(sender As Object, e As EventArgs) Handles tbCRSAddress1.Leave
        ' Uppercasing and trimming must happen before the rebuild below so that the combined
        ' address gets the normalised text.
        tbCRSAddress1.Text = UCase(Trim(tbCRSAddress1.Text))
        ' Every address field's Leave rebuilds the combined address from all parts. This keeps
        ' tbCRSAddress in step whichever field was edited last.
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)
    End Sub

    Private Sub TbCRSAddress2_TextChanged(sender As Object, e As EventArgs) Handles tbCRSAddress2.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbCRSAddress2_Leave(sender As Object, e As EventArgs) Handles tbCRSAddress2.Leave
        tbCRSAddress2.Text = UCase(Trim(tbCRSAddress2.Text))
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)

    End Sub

    Private Sub TbCRSCity_TextChanged(sender As Object, e As EventArgs) Handles tbCRSCity.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbCRSCity_Leave(sender As Object, e As EventArgs) Handles tbCRSCity.Leave
        tbCRSCity.Text = UCase(Trim(tbCRSCity.Text))
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)
    End Sub

    Private Sub CoCRSState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coCRSState.SelectedIndexChanged
        DataHasChanged = True
        ' Picking from the list may not move focus, so the address is rebuilt here as well as on
        ' Leave.
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)
    End Sub

    Private Sub CoCRSState_Leave(sender As Object, e As EventArgs) Handles coCRSState.Leave
        ' Leaving the box marks the form changed even if nothing was edited.
        DataHasChanged = True
        ' When the typed text matches no item, SelectedIndex is -1 and Trim turns the Nothing item
        ' into an empty string before the rebuild.
        coCRSState.Text = If(coCRSState.Text = "", "", UCase(Trim(coCRSState.Text)))
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)
    End Sub

    Private Sub MbCRSZipCd_TextChanged(sender As Object, e As EventArgs) Handles mbCRSZipCd.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbCRSZipCd_Leave(sender As Object, e As EventArgs) Handles mbCRSZipCd.Leave
        If Trim(mbCRSZipCd.Text) IsNot "" Then
            ' Spaces are stripped before measuring, so only characters actually typed count toward
            ' the length.
            mbCRSZipCd.Text = mbCRSZipCd.Text.Replace(" ", "")
            ' Lengths 5 and 9 are kept as they are. Any other length over 5 is cut to its first 5
            ' characters, for example "1234567" becomes "12345". Anything shorter than 5 is
            ' cleared.
            Select Case Len(Trim(mbCRSZipCd.Text))
                Case 9, 5
                ' nothing
                Case Is > 5
                    mbCRSZipCd.Text = Mid(mbCRSZipCd.Text, 1, 5)
                Case Else
                    mbCRSZipCd.Text = ""
            End Select
        End If
        ' Rebuilt after the ZIP code has been normalised, so the combined address carries the 5 or
        ' 9 character form.
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)
    End Sub

    Private Sub MbCRSPhone_TextChanged(sender As Object, e As EventArgs) Handles mbCRSPhone.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbCRSPhone_Leave(sender As Object, e As EventArgs) Handles mbCRSPhone.Leave
        ' Blank is allowed. Anything else must be exactly 10 digits, and the untrimmed text is
        ' matched, so padding spaces also show the warning. The warning neither blocks leaving nor
        ' clears the value. IsMatch throws RegexMatchTimeoutException if the 100 ms limit is
        ' exceeded.
        lblBlock51Phone.Visible = (Trim(mbCRSPhone.Text) <> "" AndAlso Not Regex.IsMatch(mbCRSPhone.Text, "^\d{10}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)))
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)
    End Sub

    Private Sub MbCRSDSN_TextChanged(sender As Object, e As EventArgs) Handles mbCRSDSN.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbCRSDSN_Leave(sender As Object, e As EventArgs) Handles mbCRSDSN.Leave
        ' Same rule as the phone number, but for exactly 7 digits. Blank is allowed, and "123456"
        ' shows the warning.
        lblBlock51DSN.Visible = (Trim(mbCRSDSN.Text) <> "" AndAlso Not Regex.IsMatch(mbCRSDSN.Text, "^\d{7}$", RegexOptions.None, TimeSpan.FromMilliseconds(100)))
        tbCRSAddress.Text = CombineAddressStr(tbCRSAddress1.Text, tbCRSAddress2.Text, tbCRSCity.Text, coCRSState.SelectedIndex, Trim(coCRSState.SelectedItem), Trim(mbCRSZipCd.Text), mbCRSPhone.Text, mbCRSDSN.Text)
    End Sub

    ''' <summary>
    ''' Enforces the two-line limit on leaving by cutting the text rather than rejecting it. Each of
    ''' the nine comment boxes repeats this pattern with its own label: CEODN1-3 use 13-15,
    ''' CTEAMDN1-3 use 16-18, and CMILDN1-3 use 19-21.
    ''' </summary>
    Private Sub CbCEODN1_Leave(sender As Object, e As EventArgs) Handles cbCEODN1.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCEODN1.Text)
        ' EM_GETLINECOUNT counts display lines, wrapped ones included, so a single long paragraph
        ' with no line break can still count as three or more lines. The width of the box
        ' therefore decides how much text survives.
        T = SendMessage(cbCEODN1.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCEODN1.Handle, EM_LINEINDEX, 2, 0)
            ' Only text from the start of the third line onward is removed. The first two lines
            ' are never touched.
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCEODN1.SelectionStart = LineStart
                ' cbLen was read before any edit, so this selects everything to the end. For
                ' example, 80 characters with the third line starting at 60 selects 20, leaving
                ' 60.
                cbCEODN1.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCEODN1.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError13.Visible = False
    End Sub

    ''' <summary>
    ''' Only warns while typing. The excess is cut later, on Leave, so the user is not interrupted
    ''' mid-edit.
    ''' </summary>
    Private Sub CbCEODN1_TextChanged(sender As Object, e As EventArgs) Handles cbCEODN1.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCEODN1.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError13.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCEODN2_Leave(sender As Object, e As EventArgs) Handles cbCEODN2.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCEODN2.Text)
        T = SendMessage(cbCEODN2.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCEODN2.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCEODN2.SelectionStart = LineStart
                cbCEODN2.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCEODN2.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError14.Visible = False
    End Sub

    Private Sub CbCEODN2_TextChanged(sender As Object, e As EventArgs) Handles cbCEODN2.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCEODN2.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError14.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCEODN3_Leave(sender As Object, e As EventArgs) Handles cbCEODN3.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCEODN3.Text)
        T = SendMessage(cbCEODN3.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCEODN3.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCEODN3.SelectionStart = LineStart
                cbCEODN3.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCEODN3.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError15.Visible = False
    End Sub

    Private Sub CbCEODN3_TextChanged(sender As Object, e As EventArgs) Handles cbCEODN3.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCEODN3.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError15.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCTEAMDN1_Leave(sender As Object, e As EventArgs) Handles cbCTEAMDN1.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCTEAMDN1.Text)
        T = SendMessage(cbCTEAMDN1.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCTEAMDN1.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCTEAMDN1.SelectionStart = LineStart
                cbCTEAMDN1.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCTEAMDN1.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError16.Visible = False
    End Sub

    Private Sub CbCTEAMDN1_TextChanged(sender As Object, e As EventArgs) Handles cbCTEAMDN1.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCTEAMDN1.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError16.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCTEAMDN2_Leave(sender As Object, e As EventArgs) Handles cbCTEAMDN2.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCTEAMDN2.Text)
        T = SendMessage(cbCTEAMDN2.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCTEAMDN2.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCTEAMDN2.SelectionStart = LineStart
                cbCTEAMDN2.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCTEAMDN2.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError17.Visible = False
    End Sub

    Private Sub CbCTEAMDN2_TextChanged(sender As Object, e As EventArgs) Handles cbCTEAMDN2.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCTEAMDN2.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError17.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCTEAMDN3_Leave(sender As Object, e As EventArgs) Handles cbCTEAMDN3.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCTEAMDN3.Text)
        T = SendMessage(cbCTEAMDN3.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCTEAMDN3.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCTEAMDN3.SelectionStart = LineStart
                cbCTEAMDN3.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCTEAMDN3.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError18.Visible = False
    End Sub

    Private Sub CbCTEAMDN3_TextChanged(sender As Object, e As EventArgs) Handles cbCTEAMDN3.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCTEAMDN3.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError18.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCMILDN1_Leave(sender As Object, e As EventArgs) Handles cbCMILDN1.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCMILDN1.Text)
        T = SendMessage(cbCMILDN1.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCMILDN1.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCMILDN1.SelectionStart = LineStart
                cbCMILDN1.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCMILDN1.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError19.Visible = False
    End Sub

    Private Sub CbCMILDN1_TextChanged(sender As Object, e As EventArgs) Handles cbCMILDN1.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCMILDN1.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError19.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCMILDN2_Leave(sender As Object, e As EventArgs) Handles cbCMILDN2.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCMILDN2.Text)
        T = SendMessage(cbCMILDN2.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCMILDN2.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCMILDN2.SelectionStart = LineStart
                cbCMILDN2.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCMILDN2.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError20.Visible = False
    End Sub

    Private Sub CbCMILDN2_TextChanged(sender As Object, e As EventArgs) Handles cbCMILDN2.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCMILDN2.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError20.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub CbCMILDN3_Leave(sender As Object, e As EventArgs) Handles cbCMILDN3.Leave
        Dim cbLen As Integer
        Dim T As Long
        Dim LineStart As Integer
        cbLen = Len(cbCMILDN3.Text)
        T = SendMessage(cbCMILDN3.Handle, EM_GETLINECOUNT, 0, 0)
        ' Check that we have more than two lines...
        If T > 2 Then
            ' Find the starting position of the third line...
            LineStart = SendMessage(cbCMILDN3.Handle, EM_LINEINDEX, 2, 0)
            If LineStart > 0 Then
                ' Select the characters beyond the starting position...
                cbCMILDN3.SelectionStart = LineStart
                cbCMILDN3.SelectionLength = cbLen - LineStart
                ' Replace the selected text with null, removing it...
                cbCMILDN3.SelectedText = vbNullString
            End If
        End If
        ' Hide extra line error message...
        lblCommentError21.Visible = False
    End Sub

    Private Sub CbCMILDN3_TextChanged(sender As Object, e As EventArgs) Handles cbCMILDN3.TextChanged
        Dim MyLineCount As Long

        ' Track significant change
        DataHasChanged = True
        ' Get MyLineCount then display warning
        MyLineCount = SendMessage(cbCMILDN3.Handle, EM_GETLINECOUNT, 0, 0)
        ' Put up warning if more than two lines
        lblCommentError21.Visible = CBool(MyLineCount > 2)
    End Sub

    Private Sub MbCSummaryRank_Leave(sender As Object, e As EventArgs) Handles mbCSummaryRank.Leave
        ' Merely tabbing through the summary rank box marks the form changed.
        DataHasChanged = True
    End Sub

    Private Sub MbCSummaryRank_TextChanged(sender As Object, e As EventArgs) Handles mbCSummaryRank.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub MbCRSCA_Leave(sender As Object, e As EventArgs) Handles mbCRSCA.Leave
        DataHasChanged = True
        ' An empty box, or one holding only the "." literal, is left alone.
        If mbCRSCA.Text <> "" AndAlso Trim(mbCRSCA.Text) <> "." Then
            Dim temp As String
            Dim tempCA As Double
            ' Unfilled prompt positions and spaces are read as zeros, so "3._" parses as 3.0 and
            ' is shown as "3.00".
            temp = mbCRSCA.Text.Replace("_", "0").Replace(" ", "0")
            ' If parsing fails, the text stays exactly as typed.
            If Double.TryParse(temp, tempCA) Then
                ' Only the upper bound is enforced. For example, 5.50 becomes 5.00.
                If tempCA > 5 Then
                    tempCA = 5
                End If
                mbCRSCA.Text = tempCA.ToString("0.00")
            End If
        End If
    End Sub

    Private Sub MbCRSCA_TextChanged(sender As Object, e As EventArgs) Handles mbCRSCA.TextChanged
        ' Track changes
        DataHasChanged = True
    End Sub

    Private Sub TbCIndTraitAvg_TextChanged(sender As Object, e As EventArgs) Handles mbCIndTraitAvg.TextChanged
        DataHasChanged = True ' Track changes
    End Sub

    Private Sub CoCBilletSubcat_Leave(sender As Object, e As EventArgs) Handles coCBilletSubcat.Leave
        ' This assignment raises TextChanged, so normalising the text also sets DataHasChanged.
        coCBilletSubcat.Text = UCase(Trim(coCBilletSubcat.Text))
    End Sub

    Private Sub CoCBilletSubcat_TextChanged(sender As Object, e As EventArgs) Handles coCBilletSubcat.TextChanged
        DataHasChanged = True
    End Sub

End Class
