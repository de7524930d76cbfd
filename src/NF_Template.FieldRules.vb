Imports System.Data.OleDb

Partial Public Class NF_Template
    Inherits System.Windows.Forms.Form

    Private Sub FillComboBoxesTemplate()

        ' Fill the ComboBoxes with all the selection values from the database lookup tables

        Dim CBuilder As OleDbConnectionStringBuilder = AddDataSourceDBPathDte()

        AddDBProvider(CBuilder)
        Dim cn As OleDbConnection = New OleDbConnection(CBuilder.ConnectionString)

        ' Open connection 
        Try
            ' A failed open is reported, but the method carries on, so the fixed lists below are
            ' still filled.
            cn.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error filling Chief Combo Boxes")
            cn.Close()
            cn.Dispose()
            dbType = Nothing
        End Try

        ' *** cdrNFO Report Data *** 
        ' Block 4 - promotionStatus
        coTPromotionStatus.Items.Clear()
        ' The blank first item lets the user leave Block 4 empty.
        coTPromotionStatus.Items.Add("")
        coTPromotionStatus.Items.Add("REGULAR")
        coTPromotionStatus.Items.Add("FROCKED")
        coTPromotionStatus.Items.Add("SELECTED")
        coTPromotionStatus.Items.Add("SPOT")


        ' Block 29 - User Defined but better be one of these values
        coTBilletSubcat.Items.Clear()
        coTBilletSubcat.Items.Add("")
        coTBilletSubcat.Items.Add("NA")
        coTBilletSubcat.Items.Add("BASIC")
        coTBilletSubcat.Items.Add("APPROVED")
        coTBilletSubcat.Items.Add("INDIV AUG")
        coTBilletSubcat.Items.Add("CO AFLOAT")
        coTBilletSubcat.Items.Add("CO ASHORE")
        coTBilletSubcat.Items.Add("OIC")
        coTBilletSubcat.Items.Add("SEA COMP")
        coTBilletSubcat.Items.Add("CRF")
        coTBilletSubcat.Items.Add("CANVASSER")
        coTBilletSubcat.Items.Add("RESIDENT")
        coTBilletSubcat.Items.Add("INTERN")
        coTBilletSubcat.Items.Add("INSTRUCTOR")
        coTBilletSubcat.Items.Add("STUDENT")
        coTBilletSubcat.Items.Add("RESAC1")
        coTBilletSubcat.Items.Add("RESAC6")
        coTBilletSubcat.Items.Add("SPECIAL01")
        coTBilletSubcat.Items.Add("SPECIAL02")
        coTBilletSubcat.Items.Add("SPECIAL03")
        coTBilletSubcat.Items.Add("SPECIAL04")
        coTBilletSubcat.Items.Add("SPECIAL05")
        coTBilletSubcat.Items.Add("SPECIAL06")
        coTBilletSubcat.Items.Add("SPECIAL07")
        coTBilletSubcat.Items.Add("SPECIAL08")
        coTBilletSubcat.Items.Add("SPECIAL09")
        coTBilletSubcat.Items.Add("SPECIAL10")
        coTBilletSubcat.Items.Add("SPECIAL11")
        coTBilletSubcat.Items.Add("SPECIAL12")
        coTBilletSubcat.Items.Add("SPECIAL13")
        coTBilletSubcat.Items.Add("SPECIAL14")
        coTBilletSubcat.Items.Add("SPECIAL15")
        coTBilletSubcat.Items.Add("SPECIAL16")
        coTBilletSubcat.Items.Add("SPECIAL17")
        coTBilletSubcat.Items.Add("SPECIAL18")
        coTBilletSubcat.Items.Add("SPECIAL19")
        coTBilletSubcat.Items.Add("SPECIAL20")


        ' Block 43/44 - RS State
        coTRSState.Items.Clear()

        ' The state list is the only one read from the database, so it must come before cn.Close
        ' below.
        If cn.State = System.Data.ConnectionState.Open Then
            For Each State As String In LoadRSState(cn)
                coTRSState.Items.Add(State)
            Next
        End If

        ' The Date Counseled list below is fixed and needs no connection.
        cn.Close()

        ' Bl 24 Date Counseled
        coTDateCounseled.Items.Clear()
        coTDateCounseled.Items.Add("NOT REQ")
        coTDateCounseled.Items.Add("NOT PERF")

    End Sub

    Private Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click

        ' Cleared on both save and cancel before the form closes.
        NF_Main.SelectReportItem = False

        ' Save the Chief

        ' Folder name must be filled in

        If Len(tbTFolderName.Text) > 0 Then
            ' Any ScreenAction other than "Create" updates the existing template.
            If My.Settings.ScreenAction = "Create" Then
                InsertTemplate()
            Else
                UpdateTemplate()
            End If
            'reload treelist
            PopulateFolders(NF_Main.tvFolders)

            'reload reports
            PopulateReports(NF_Main.tbFolderSelection.Text, NF_Main.ListView1)

            ' Re-enable menus
            NF_Main.AddEval.Enabled = True
            NF_Main.AddFitRep.Enabled = True
            NF_Main.NewToolStripMenuItem.Enabled = True
            NF_Main.AddFolder.Enabled = True
            NF_Main.FolderToolStripMenuItem.Enabled = True
            NF_Main.EditFolder.Enabled = True
            NF_Main.DeleteFolder.Enabled = True
            NF_Main.Import.Enabled = True
            NF_Main.ImportDataToolStripMenuItem.Enabled = True
            NF_Main.ExportFolder.Enabled = True
            NF_Main.CloseDatabaseToolStripMenuItem.Enabled = True
            NF_Main.ExportFolderToolStripMenuItem.Enabled = True
            NF_Main.EditFolderToolStripMenuItem.Enabled = True
            NF_Main.DeleteFolderToolStripMenuItem.Enabled = True
            NF_Main.ValidateFolder.Enabled = True
            NF_Main.ValidateFolderToolStripMenuItem.Enabled = True

            ' The main window is made visible before this form closes.
            NF_Main.Visible = True
            Me.Close()
        Else
            ' Without a folder name nothing is saved, and the form stays open with focus on that
            ' box.
            MsgBox("Folder name is required", MsgBoxStyle.Critical, "BELREBEX Error")
            tbTFolderName.Focus()
        End If


    End Sub

    Private Sub CmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        NF_Main.SelectReportItem = False
        Me.Close()

    End Sub


    Private Sub TbTName_Leave(sender As Object, e As EventArgs) Handles tbTName.Leave

        ' LastName First MI - Upper Case, left justified
        tbTName.Text = UCase(Trim(tbTName.Text))

        ' Warning nothing else is edited or formatted
        Return

    End Sub

    Private Sub TbTRate_Leave(sender As Object, e As EventArgs) Handles tbTRate.Leave

        ' Rate
        ' Rank ENS, LTJG, LT, LCDR, CDR, CAPT, RDML, RADM, VADM, WO1, CWO2, CWO3, CWO4, CWO5.
        ' Rate 1 char first class required
        ' S,N,A,R,C,M,3,2,1
        ' Report.rate left last digit off
        ' Fitrep.rate included last digit

        Dim myLastChar As String

        Dim myInvalid As Boolean = True

        ' An empty or all-space box is left as it is, with no message.
        If Len(Trim(tbTRate.Text)) > 0 Then

            'Upper case, left justified

            tbTRate.Text = UCase(Trim(tbTRate.Text))

            ' The text is not empty here, so Mid always returns one character, the last of the
            ' trimmed, upper-cased text.
            myLastChar = Mid(tbTRate.Text, Len(tbTRate.Text), 1)

            Select Case tbTRate.Text
                ' Either match clears myInvalid. The text passes if it is one of these ranks or,
                ' failing that, if it ends in one of the characters below, whatever comes before.
                ' Example: "ET1" passes on its last character.
                Case "ENS", "LTJG", "LT", "LCDR", "CDR", "CAPT", "RDML", "RADM", "VADM", "WO1", "CWO2", "CWO3", "CWO4", "CWO5"
                    myInvalid = False
                Case Else
            End Select

            Select Case myLastChar
                Case "R", "A", "N", "3", "2", "1", "C", "S", "M"
                    myInvalid = False
                Case Else

            End Select

            If myInvalid = True Then
                MsgBox("Invalid Rank/Rate, please correct", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "BELREBEX Error")
                ' Focus goes back to the box but the bad value is kept; the user is only warned.
                tbTRate.Focus()
            End If

        End If

    End Sub

    ' Bl 30 Actual Duties
    ' REPT Max 8 lines, 84 chars, at 12 chars max

    Private Sub TbTQualifications_Leave(sender As Object, e As EventArgs) Handles tbTQualifications.Leave

        Const maxLine As Integer = 8

        Dim myChars As Integer = Len(tbTQualifications.Text)
        ' EM_GETLINECOUNT counts lines as the box shows them, so a long line that wraps counts as
        ' several lines, not one.
        Dim lineCount As Long = SendMessage(tbTQualifications.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)

        If lineCount > maxLine Then

            ' EM_LINEINDEX takes a zero-based line number, so maxLine 8 gives the offset of the
            ' ninth line, the first one past the limit. Text from there to the end is deleted. It
            ' returns -1 when that line does not exist, and the check below skips that case.
            Dim firstChar As Integer = SendMessage(tbTQualifications.Handle, EM_LINEINDEX, maxLine, IntPtr.Zero)

            If firstChar > 0 Then
                tbTQualifications.SelectionStart = firstChar
                ' myChars was read before any change, so the selection runs to the very end of the
                ' text. Example: 500 characters with the ninth line starting at 430 removes the
                ' last 70.
                tbTQualifications.SelectionLength = myChars - firstChar
                ' Setting SelectedText to Nothing replaces the selection with an empty string.
                ' This keeps the first maxLine lines and any line break that ends the last kept
                ' line.
                tbTQualifications.SelectedText = Nothing
            End If

        End If

    End Sub

    Private Sub TbTDuties_Leave(sender As Object, e As EventArgs) Handles tbTDuties.Leave

        Const maxLine As Integer = 8

        Dim myChars As Integer = Len(tbTDuties.Text)
        Dim lineCount As Long = SendMessage(tbTDuties.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)

        If lineCount > maxLine Then

            Dim firstChar As Integer = SendMessage(tbTDuties.Handle, EM_LINEINDEX, maxLine, IntPtr.Zero)

            If firstChar > 0 Then
                tbTDuties.SelectionStart = firstChar
                tbTDuties.SelectionLength = myChars - firstChar
                tbTDuties.SelectedText = Nothing
            End If

        End If


    End Sub
    Private Sub TbTComments_Leave(sender As Object, e As EventArgs) Handles tbTComments.Leave

        ' Template.note size is limited to 4326 characters
        ' Template Notes length is set to 130 characters, but the report character limit is 160.
        '   Template ComplFlag and EducFlag - Enough space for default text to be inserted to the text boxes
        '       i.e. Qualification and Education Toggle does not operate on Template reports as they use the ComplFlag and EducFlag Anchors
        '   The Text size could be reduced to 80 characters per line. However, this may require a code change to Template Users NOTE field

        ' Template Comments size limited to 393 characters, 3 line x 131 characters

        Dim myChars As Integer

        myChars = Len(tbTComments.Text)
        Dim lineCount As Long = SendMessage(tbTComments.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)

        ' Same cut as the other boxes, against the shared templateCommentLineMax.
        If lineCount > templateCommentLineMax Then

            Dim firstChar As Integer = SendMessage(tbTComments.Handle, EM_LINEINDEX, templateCommentLineMax, IntPtr.Zero)

            If firstChar > 0 Then
                tbTComments.SelectionStart = firstChar
                tbTComments.SelectionLength = myChars - firstChar
                tbTComments.SelectedText = Nothing
            End If

        End If

    End Sub

    Private Sub TbTAchievements_Leave(sender As Object, e As EventArgs) Handles tbTAchievements.Leave

        ' Bl 38 Key Achievements
        ' REPT MAX 5 line, 42 chars, at 13 chars

        Const maxLine As Integer = 5

        Dim myChars As Integer = Len(tbTAchievements.Text)
        Dim lineCount As Long = SendMessage(tbTAchievements.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)

        If lineCount > maxLine Then

            Dim firstChar As Integer = SendMessage(tbTAchievements.Handle, EM_LINEINDEX, maxLine, IntPtr.Zero)

            If firstChar > 0 Then
                tbTAchievements.SelectionStart = firstChar
                tbTAchievements.SelectionLength = myChars - firstChar
                tbTAchievements.SelectedText = Nothing
            End If

        End If

    End Sub

    ' Bl 43/44 Report Senior Address

    Public Sub BeginDataLoad()
        ' The Handles clause already subscribes this handler, so BeginDataLoad and EndDataLoad
        ' must be called in pairs. Calling EndDataLoad on its own adds a second subscription, and
        ' the address would then be rebuilt twice for each change. While the handler is removed,
        ' filling or selecting the state does not rebuild tbTRSAddress.
        RemoveHandler coTRSState.SelectedIndexChanged, AddressOf CoTRSState_SelectedIndexChanged
    End Sub

    Public Sub EndDataLoad()
        AddHandler coTRSState.SelectedIndexChanged, AddressOf CoTRSState_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Leaving any part of the Report Senior address rebuilds tbTRSAddress, so the combined box
    ''' always follows the latest edit. Trim turns a Nothing SelectedItem into "", so with no state
    ''' selected the state part is empty.
    ''' </summary>
    Private Sub TbTRSAddress1_Leave(sender As Object, e As EventArgs) Handles tbTRSAddress1.Leave

        'Upper Case, remove padding around text
        tbTRSAddress1.Text = UCase(Trim(tbTRSAddress1.Text))

        ' On Leave Event for TbTRSAddress1, TbTRSAddress2, TbTRScity, CbTRSState, MbTRSZipCd, MbTRSPhone, MbTRSDSN 
        ' Fill the Report Senior Address Text  Box
        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                           tbTRSAddress2.Text,
                                           tbTRSCity.Text,
                                           coTRSState.SelectedIndex,
                                           Trim(coTRSState.SelectedItem),
                                           Trim(mbTRSZipCd.Text),
                                           mbTRSPhone.Text,
                                           mbTRSDSN.Text)

    End Sub

    Private Sub TbTRSAddress2_Leave(sender As Object, e As EventArgs) Handles tbTRSAddress2.Leave

        ' Address Line 2
        ' Upper Case, remove padding around text
        tbTRSAddress2.Text = UCase(Trim(tbTRSAddress2.Text))

        ' On Leave Event for TbTRSAddress1, TbTRSAddress2, TbTRScity, CbTRSState, MbTRSZipCd, MbTRSPhone, MbTRSDSN 
        ' Fill the Report Senior Address Text  Box
        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                           tbTRSAddress2.Text,
                                           tbTRSCity.Text,
                                           coTRSState.SelectedIndex,
                                           Trim(coTRSState.SelectedItem),
                                           Trim(mbTRSZipCd.Text),
                                           mbTRSPhone.Text,
                                           mbTRSDSN.Text)

    End Sub

    Private Sub TbTRSCity_Leave(sender As Object, e As EventArgs) Handles tbTRSCity.Leave

        ' Report Senior City
        ' Upper Case, remove padding around text
        tbTRSCity.Text = UCase(Trim(tbTRSCity.Text))

        ' On Leave Event for TbTRSAddress1, TbTRSAddress2, TbTRScity, CbTRSState, MbTRSZipCd, MbTRSPhone, MbTRSDSN 
        ' Fill the Report Senior Address Text  Box
        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                           tbTRSAddress2.Text,
                                           tbTRSCity.Text,
                                           coTRSState.SelectedIndex,
                                           Trim(coTRSState.SelectedItem),
                                           Trim(mbTRSZipCd.Text),
                                           mbTRSPhone.Text,
                                           mbTRSDSN.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds on a selection change as well as on leave, unless BeginDataLoad has removed this
    ''' handler.
    ''' </summary>
    Private Sub CoTRSState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coTRSState.SelectedIndexChanged

        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                            tbTRSAddress2.Text,
                                            tbTRSCity.Text,
                                            coTRSState.SelectedIndex,
                                            Trim(coTRSState.SelectedItem),
                                            Trim(mbTRSZipCd.Text),
                                            mbTRSPhone.Text,
                                            mbTRSDSN.Text)

    End Sub

    Private Sub CoTRSState_Leave(sender As Object, e As EventArgs) Handles coTRSState.Leave

        ' Report Senior State/Country
        ' Three Letter State Abbreviation, i.e FL, NY, VA or country
        ' Upper Case, remove padding around text
        coTRSState.Text = If(coTRSState.Text = "", "", UCase(Trim(coTRSState.Text)))

        ' On Leave Event for TbTRSAddress1, TbTRSAddress2, TbTRScity, CbTRSState, MbTRSZipCd, MbTRSPhone, MbTRSDSN 
        ' Fill the Report Senior Address Text  Box
        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                            tbTRSAddress2.Text,
                                            tbTRSCity.Text,
                                            coTRSState.SelectedIndex,
                                            Trim(coTRSState.SelectedItem),
                                            Trim(mbTRSZipCd.Text),
                                            mbTRSPhone.Text,
                                            mbTRSDSN.Text)

    End Sub

    Private Sub MbTRSZipCd_Leave(sender As Object, e As EventArgs) Handles mbTRSZipCd.Leave

        ' Report Senior ZipCode
        ' Field length ZIP_PLUS4_LENGTH = 10 and ZIP_LENGTH = 6  (5 numbers and 1 dash)
        ' User Input Field can be ZIP_LENGTH - 6 or ZIP_PLUS4_LENGTH - 10
        '   ZipCode-Plus4 **** Should we do the full Edit of the zip code, with proper state or just edit for numbers for now
        '   NYTC has their own zip code
        If Not Trim(mbTRSZipCd.Text) Is "" Then
            ' Remove Embedded Spaces
            mbTRSZipCd.Text = mbTRSZipCd.Text.Replace(" ", "")
            ' Spaces were removed above, so this length counts every other character, a dash
            ' included. Example: "12345 6789" becomes "123456789" (9, kept); "12345-6789" is 10
            ' and is cut to "12345"; "1234" is cleared.
            Dim LenOfStr As Integer = Len(Trim(mbTRSZipCd.Text))
            ' Only lengths 5 and 9 pass unchanged; nothing here checks that the characters are
            ' digits.
            If LenOfStr = 9 OrElse LenOfStr = 5 Then
                ' Lower limit of six chosen on the assumption that the dash was entered but not the 4 digits of the Zip Code Suffix
                ' Eight chosen on the assumption that only 4 digits of the 5 digit Zip Code Suffix were entered without the preceding dash
                '   Do nothing zip code has ZIP_LENGTH or ZIP_PLUS4_LENGTH
                ' might check for valid zipcode for this state, but might require notification each time a new zipcode is added
            Else
                If LenOfStr > 5 Then
                    ' Probably contains embedded illegal characters. Just accept the first 5 numbers and throw the rest away 
                    mbTRSZipCd.Text = Mid(mbTRSZipCd.Text, 1, 5)
                Else
                    ' Who knows what happened - Replace with nothing
                    mbTRSZipCd.Text = ""
                End If
            End If

        End If


        ' On Leave Event for TbTRSAddress1, TbTRSAddress2, TbTRScity, CbTRSState, MbTRSZipCd, MbTRSPhone, MbTRSDSN 
        ' Fill the Report Senior Address Text  Box
        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                           tbTRSAddress2.Text,
                                           tbTRSCity.Text,
                                           coTRSState.SelectedIndex,
                                           Trim(coTRSState.SelectedItem),
                                           Trim(mbTRSZipCd.Text),
                                           mbTRSPhone.Text,
                                           mbTRSDSN.Text)
    End Sub

    Private Sub MbTRSPhone_Leave(sender As Object, e As EventArgs) Handles mbTRSPhone.Leave

        ' Bl 43/44 Report Senior Address
        ' Report Senior Phone Number
        ' On Leave Event for TbTRSAddress1, TbTRSAddress2, TbTRScity, CbTRSState, MbTRSZipCd, MbTRSPhone, MbTRSDSN 
        ' Fill the Report Senior Address Text  Box
        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                           tbTRSAddress2.Text,
                                           tbTRSCity.Text,
                                           coTRSState.SelectedIndex,
                                           Trim(coTRSState.SelectedItem),
                                           Trim(mbTRSZipCd.Text),
                                           mbTRSPhone.Text,
                                           mbTRSDSN.Text)
    End Sub

    Private Sub MbTRSDSN_Leave(sender As Object, e As EventArgs) Handles mbTRSDSN.Leave

        ' Report Senior Phone Number in DSN
        '   mask on screen
        '   Template and User input formatted ###-####

        ' On Leave Event for TbTRSAddress1, TbTRSAddress2, TbTRScity, CbTRSState, MbTRSZipCd, MbTRSPhone, MbTRSDSN 
        ' Fill the Report Senior Address Text  Box
        tbTRSAddress.Text = CombineAddressStr(tbTRSAddress1.Text,
                                           tbTRSAddress2.Text,
                                           tbTRSCity.Text,
                                           coTRSState.SelectedIndex,
                                           Trim(coTRSState.SelectedItem),
                                           Trim(mbTRSZipCd.Text),
                                           mbTRSPhone.Text,
                                           mbTRSDSN.Text)

    End Sub

    Private Sub TbTRSInfo_Leave(sender As Object, e As EventArgs) Handles tbTRSInfo.Leave

        ' Report Senior Fax, EMail, AutoVoice
        ' Not included in UserAddress
        ' But options:
        '   A Second line of the Report Senior Address in case UserAddress is not enough room.
        '   Additional Counseling Senior Address Info
        '
        '   Upper Case - needed for EMail but not done by enforced here
        '   Template is same format
        ' Template/use Max 2 lines, 130 chars (65 chars max each)
        ' REPT   Max 2 lines, 160 chars (80 chars max each) Line2 optional RSt (Alt Address) or OutCons (Address Info)
        Const maxLine As Integer = 2

        ' Lines past the second are cut before the text is trimmed and upper-cased.
        Dim myChars As Integer = Len(tbTRSInfo.Text)
        Dim lineCount As Long = SendMessage(tbTRSInfo.Handle, EM_GETLINECOUNT, IntPtr.Zero, IntPtr.Zero)

        If lineCount > maxLine Then

            Dim firstChar As Integer = SendMessage(tbTRSInfo.Handle, EM_LINEINDEX, maxLine, IntPtr.Zero)

            If firstChar > 0 Then
                tbTRSInfo.SelectionStart = firstChar
                tbTRSInfo.SelectionLength = myChars - firstChar
                tbTRSInfo.SelectedText = Nothing
            End If

        End If

        ' Upper Case, remove padding around text
        tbTRSInfo.Text = UCase(Trim(tbTRSInfo.Text))

    End Sub

    ''' <summary>
    ''' Active, ATADSW, Inactive and TAR work as one group: clicking any one clears the other three.
    ''' Click fires after the box toggles, so clicking an already checked box leaves all four clear.
    ''' </summary>
    Private Sub CbTActive_Click(sender As Object, e As EventArgs) Handles cbTActive.Click
        cbTTAR.Checked = False
        cbTInactive.Checked = False
        cbTATADSW.Checked = False
    End Sub

    Private Sub CbTATADSW_Click(sender As Object, e As EventArgs) Handles cbTATADSW.Click
        cbTActive.Checked = False
        cbTTAR.Checked = False
        cbTInactive.Checked = False
    End Sub

    Private Sub CbTInactive_Click(sender As Object, e As EventArgs) Handles cbTInactive.Click
        cbTActive.Checked = False
        cbTTAR.Checked = False
        cbTATADSW.Checked = False
    End Sub

    Private Sub CbTTAR_Click(sender As Object, e As EventArgs) Handles cbTTAR.Click
        cbTActive.Checked = False
        cbTInactive.Checked = False
        cbTATADSW.Checked = False
    End Sub

    ''' <summary>
    ''' Clicking Periodic, checked or not, always clears Special. The ToDate is worked out only when
    ''' Periodic ends up checked.
    ''' </summary>
    Private Sub CbTPeriodic_Click(sender As Object, e As EventArgs) Handles cbTPeriodic.Click

        ' Reset everything except periodic and populate the window (if not already occupied)
        cbTSpecial.Checked = False

        ' Check that you are not trying to reset off periodic
        If cbTPeriodic.Checked = True Then
            ' Check for required 
            If Not (cbTActive.Checked = False AndAlso cbTInactive.Checked = False AndAlso cbTTAR.Checked = False) OrElse cbTATADSW.Checked = True Then
                ' The test above passes when any of the four status boxes is checked.
                ' PopulateToDate gets the rate text and all four states. An empty or Nothing
                ' result sends the user back to the rate box instead of setting a date.
                Dim myString As String = PopulateToDate(tbTRate.Text, cbTActive.CheckState, cbTInactive.CheckState, cbTTAR.CheckState, cbTATADSW.CheckState)
                If Not myString Is Nothing AndAlso Len(myString.Trim) > 0 Then
                    ' Populate the input window
                    dteTToDate.CustomFormat = "yyMMMdd"
                    ' dteTToDate is shown only once it holds the computed date.
                    dteTToDate.Value = CDate(myString)
                    dteTToDate.Visible = True
                Else
                    ' If there is nothing returned ensure that there is a valid rank/rate
                    tbTRate.Focus()
                End If
            Else
                MsgBox("Blocks 2 and 5 are required to determine the ToDate of the Periodic Report ", MsgBoxStyle.Critical, "BELREBEX Error")
            End If
        End If

    End Sub

    Private Sub CbTDetInd_Click(sender As Object, e As EventArgs) Handles cbTDetInd.Click
        cbTSpecial.Checked = False
    End Sub

    Private Sub CbTFrocking_Click(sender As Object, e As EventArgs) Handles cbTFrocking.Click
        cbTSpecial.Checked = False
    End Sub

    ''' <summary>
    ''' Special excludes Periodic, DetInd and Frocking, and clicking any of those three clears
    ''' Special. The three may still be checked together.
    ''' </summary>
    Private Sub CbTSpecial_Click(sender As Object, e As EventArgs) Handles cbTSpecial.Click
        ' Force 21 and 22 to be unchecked
        cbTPeriodic.Checked = False
        cbTDetInd.Checked = False
        cbTFrocking.Checked = False
    End Sub

    ''' <summary>
    ''' Click runs after the box has toggled, so Checked here is the new state. Cancelling the mark
    ''' puts the box back to unchecked.
    ''' </summary>
    Private Sub CbTNOB_Click(sender As Object, e As EventArgs) Handles cbTNOB.Click

        ' Be sure that you want to declare report as NOB (Not Observed)
        If cbTNOB.Checked = True Then

            ' Force Traits and recommendation for promotion as NOB
            If MsgBox("By marking Block 16 (NOB), you will force all traits and promotion recommendations to NOB. Is this ok?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Block 16 - NOB") = MsgBoxResult.Ok Then
                ' Force all traits to NOB
                cbTPROFNOB.Checked = True
                ' Each trait row is set to NOB and loses grades 1 to 5, so no row keeps both a
                ' grade and NOB.
                cbTPROF1.Checked = False
                cbTPROF2.Checked = False
                cbTPROF3.Checked = False
                cbTPROF4.Checked = False
                cbTPROF5.Checked = False

                cbTQUALNOB.Checked = True
                cbTQUAL1.Checked = False
                cbTQual2.Checked = False
                cbTQual3.Checked = False
                cbTQual4.Checked = False
                cbTQual5.Checked = False

                cbTEONOB.Checked = True
                cbTEO1.Checked = False
                cbTEO2.Checked = False
                cbTEO3.Checked = False
                cbTEO4.Checked = False
                cbTEO5.Checked = False

                cbTMILNOB.Checked = True
                cbTMIL1.Checked = False
                cbTMIL2.Checked = False
                cbTMIL3.Checked = False
                cbTMIL4.Checked = False
                cbTMIL5.Checked = False

                cbTPANOB.Checked = True
                cbTPA1.Checked = False
                cbTPA2.Checked = False
                cbTPA3.Checked = False
                cbTPA4.Checked = False
                cbTPA5.Checked = False

                cbTTeamNOB.Checked = True
                cbTTeam1.Checked = False
                cbTTeam2.Checked = False
                cbTTeam3.Checked = False
                cbTTeam4.Checked = False
                cbTTeam5.Checked = False

                cbTLeadNOB.Checked = True
                cbTLead1.Checked = False
                cbTLead2.Checked = False
                cbTLead3.Checked = False
                cbTLead4.Checked = False
                cbTLead5.Checked = False

                cbTMISNOB.Checked = True
                cbTMIS1.Checked = False
                cbTMIS2.Checked = False
                cbTMIS3.Checked = False
                cbTMIS4.Checked = False
                cbTMIS5.Checked = False

                cbTTACNOB.Checked = True
                cbTTAC1.Checked = False
                cbTTAC2.Checked = False
                cbTTAC3.Checked = False
                cbTTAC4.Checked = False
                cbTTAC5.Checked = False

                ' Clear the recommendations

                tbTRecommendA.Text = ""
                ' The recommendation and summary boxes and both retention boxes are cleared along
                ' with the grades.
                tbTRecommendB.Text = ""
                tbTSummarySP.Text = ""
                tbTSummaryProg.Text = ""
                tbTSummaryProm.Text = ""
                tbTSummaryMP.Text = ""
                tbTSummaryEP.Text = ""

                cbTRetentionNo.Checked = False
                cbTRetentionYes.Checked = False

            Else
                ' Reset Block 16 to be false
                cbTNOB.Checked = False
                cbTNOB.Focus()
            End If

        Else
            ' Unmarking clears only the NOB box of each trait row. The grades cleared when NOB was
            ' set are not brought back.
            If MsgBox("Unmarking Blk 16/Blk 42 (NOB), will force Blks 33-39 (all traits) to be unmarked. Is this ok?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Block 16 - NOB") = MsgBoxResult.Ok Then
                ' Unmark NOB on all traits
                cbTPROFNOB.Checked = False
                cbTQUALNOB.Checked = False
                cbTEONOB.Checked = False
                cbTMILNOB.Checked = False
                cbTPANOB.Checked = False
                cbTTeamNOB.Checked = False
                cbTLeadNOB.Checked = False
                cbTMISNOB.Checked = False
                cbTTACNOB.Checked = False

                cbTNOB.Checked = False
                cbTNOB.Focus()
            End If

        End If


    End Sub


    ''' <summary>
    ''' Block 33 acts as one choice: clicking NOB or grade 1 clears the rest of the row. Clicking
    ''' the checked box again leaves the row with nothing marked.
    ''' </summary>
    Private Sub CbTPROFNOB_Click(sender As Object, e As EventArgs) Handles cbTPROFNOB.Click

        ' Force the other Block 33 boxes to be unchecked
        cbTPROF1.Checked = False
        cbTPROF2.Checked = False
        cbTPROF3.Checked = False
        cbTPROF4.Checked = False
        cbTPROF5.Checked = False

    End Sub

    Private Sub CbTPROF1_Click(sender As Object, e As EventArgs) Handles cbTPROF1.Click

        ' Force the other Block 33 boxes to be unchecked
        cbTPROFNOB.Checked = False
        cbTPROF2.Checked = False
        cbTPROF3.Checked = False
        cbTPROF4.Checked = False
        cbTPROF5.Checked = False


    End Sub


End Class
