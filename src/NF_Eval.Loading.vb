' Drives the evaluation entry form: it sets up the window, fills its drop-down lists from the
' database, and then either loads a saved evaluation or starts a new one from a template.
' My.Settings.ScreenAction chooses the path: "Load" or "Create" on entry, and it is set back to
' "Default" on close. Leave handlers trim and uppercase entries and copy them into their mirror
' boxes, for example tbEName1 into tbEName2. TextChanged and Click handlers set DataHasChanged, so
' closing the form asks whether to save. Groups of check boxes clear each other, and periodic
' reports get their ToDate from PopulateToDate.
Imports BELREBEX.CalculationFunctions
Imports BELREBEX.EvalControllerModule
Imports BELREBEX.IdentifySettings
Imports BELREBEX.ProceduresModule
Imports BELREBEX.SummaryControllerModule
Imports BELREBEX.LoadDropDownListsModule
Imports BELREBEX.MainControllerModule
Imports System.Data.OleDb
Partial Public Class NF_Eval
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Starts from the base parameters so that only the window class style differs from a
            ' normal form.
            Dim cParms As CreateParams = MyBase.CreateParams
            ' Turn off X close on main form.
            cParms.ClassStyle = &H208
            Return cParms
        End Get
    End Property

    Private Sub NF_Eval_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Runs every time the form becomes active, not only the first time, so focus returns to
        ' the first name box.
        tbEName1.Focus()
    End Sub

    Private Sub NF_Eval_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        ' The combo boxes are filled before any record is loaded, so loaded values can match their
        ' lists.
        FillComboBoxesEval()

        CalcEvalFolderTraits()

        CalcPromSummary()

        If My.Settings.ScreenAction = "Load" Then

            LoadEvaluationForm(NF_Main.tbRptId.Text)

            ' Loading a record writes into text boxes, which fires TextChanged handlers that set
            ' DataHasChanged. It is cleared afterwards so an unedited record does not ask to save
            ' on close. The Create path does not clear it.
            DataHasChanged = False

        ElseIf My.Settings.ScreenAction = "Create" Then

            LoadEvalFromTemplate(NF_Main.tbFolderSelection.Text)

            ' A new evaluation copies the promotion summary counts shown on the main form into the
            ' summary boxes.
            tbESummarySP.Text = NF_Main.tbPromSP.Text
            tbESummaryProg.Text = NF_Main.tbPromPG.Text
            tbESummaryProm.Text = NF_Main.tbPromPM.Text
            tbESummaryMP.Text = NF_Main.tbPromMP.Text
            tbESummaryEP.Text = NF_Main.tbPromEP.Text

        End If

        tbEIndTraitAvg.Text = CalcEvalIndTrait()
        ' When cbENOB is ticked, the text "NOB" replaces the computed summary group average.
        If cbENOB.Checked = True Then tbESumGrpAvg.Text = "NOB"

        AutoSummaryToolStripMenuItem.Checked = CheckAutoSummary()

        ' Falls back to "10 POINT", the first item added in FillComboBoxesEval, when loading left
        ' the pitch empty.
        If Len(coECommentsPitch.Text) = 0 Then coECommentsPitch.SelectedIndex = 0

    End Sub

    Private Sub FillComboBoxesEval()

        Dim myConnection As OleDbConnectionStringBuilder
        ' The connection string comes from the shared settings module, and the provider is added
        ' to the same builder before use.
        myConnection = IdentifySettings.AddDataSourceDBPathDte

        IdentifySettings.AddDBProvider(myConnection)

        Dim dBConn = New OleDbConnection(myConnection.ConnectionString)

        Try
            dBConn.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error filling Chief Combo Boxes")
            dBConn.Close()
            dBConn.Dispose()
            dbType = Nothing
        End Try

        If dBConn.State = System.Data.ConnectionState.Open Then
            coEPromotionStatus.Items.Clear()
            For Each strCat As String In LoadPromotionStatus(dBConn)

                coEPromotionStatus.Items.Add(strCat)
            Next strCat

            coEBilletSubcat.Items.Clear()
            For Each strCat As String In LoadBilletSubCat("Eval", dBConn)
                ' "SCREENED" is left out of the billet subcategory choices on this form.
                If strCat <> "SCREENED" Then coEBilletSubcat.Items.Add(strCat)
            Next strCat

            coERSState.Items.Clear()
            For Each strCat As String In LoadRSState(dBConn)

                coERSState.Items.Add(strCat)
            Next strCat

            ' The warfare devices go into a shared array rather than a combo box, for use
            ' elsewhere.
            WfDevicesArray = LoadWarfareDevices(dBConn)

            dBConn.Close()
        End If

        coEDateCounseled.Items.Clear()
        coEDateCounseled.Items.Add("NOT REQ")
        coEDateCounseled.Items.Add("NOT PERF")

        coECommentsPitch.Items.Clear()
        coECommentsPitch.Items.Add("10 POINT")
        coECommentsPitch.Items.Add("12 POINT")
        coECommentsPitch.SelectedIndex = 0

    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click

        ' Answering No leaves the changes unsaved. Answering Yes inserts a new row in Create mode
        ' and updates the existing row in any other mode.
        If DataHasChanged = True Then
            Dim IntResponce As Integer

            IntResponce = MsgBox("Data has changed. Do you want to save before you exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "BELREBEX")

            If IntResponce = vbYes Then
                If My.Settings.ScreenAction = "Create" Then
                    InsertEvaluation()
                Else
                    UpdateEvaluation()
                End If

                DataHasChanged = False
            End If
        End If

        ' Resets the mode so the next opening of the form must set it again. The main form's
        ' report list is refreshed from the current folder before the main form is shown again.
        My.Settings.ScreenAction = "Default"

        Me.Visible = False

        PopulateReports(NF_Main.tbFolderSelection.Text, NF_Main.ListView1)

        NF_Main.Visible = True

        Me.Close()

    End Sub

    Private Sub TbEName1_Leave(sender As Object, e As EventArgs) Handles tbEName1.Leave

        ' An empty name is left as it is, and the mirror box tbEName2 is not touched.
        If Len(tbEName1.Text) > 0 Then
            tbEName1.Text = UCase(Trim(tbEName1.Text))
            tbEName2.Text = tbEName1.Text
        End If

    End Sub

    Private Sub TbEName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEName1.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbERate1_Leave(sender As Object, e As EventArgs) Handles tbERate1.Leave

        ' Keeps the cursor in the rate box until the rate passes the check. Only a valid rate is
        ' uppercased and copied into tbERate2.
        If Not ValidEnlRate(tbERate1.Text) Then
            MsgBox("Invalid Enlisted Rate, please correct", MsgBoxStyle.Critical, "BELREBEX Error")
            tbERate1.Focus()
        Else
            tbERate1.Text = tbERate1.Text.ToUpper
            tbERate2.Text = tbERate1.Text
        End If

    End Sub

    Private Sub TbERate1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbERate1.TextChanged
        DataHasChanged = True
    End Sub

    ''' <summary>
    ''' Checks the last character of the trimmed, uppercased rate. "R", "A" and "N" pass. "1", "2"
    ''' and "3" pass unless the whole value is E1/E-1, E2/E-2 or E3/E-3. Any other ending fails. For
    ''' example, "bm2" becomes "BM2" and passes, "E-3" fails, and "BMC" fails. An empty or blank
    ''' rate returns True.
    ''' </summary>
    Private Shared Function ValidEnlRate(enlRate As String) As Boolean
        Dim blnRate As Boolean = True

        If Len(Trim(enlRate)) > 0 Then
            enlRate = UCase(Trim(enlRate))

            Select Case Mid(enlRate, Len(enlRate), 1)
                Case "R", "A", "N"
                Case "3"
                    Select Case enlRate
                        Case "E-3", "E3" : blnRate = False
                    End Select
                Case "2"
                    Select Case enlRate
                        Case "E-2", "E2" : blnRate = False
                    End Select
                Case "1"
                    Select Case enlRate
                        Case "E-1", "E1" : blnRate = False
                    End Select
                Case Else : blnRate = False
            End Select
        End If

        ValidEnlRate = blnRate
    End Function

    Private Sub TbEDesig1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEDesig1.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbEDesig1_Leave(sender As Object, e As EventArgs) Handles tbEDesig1.Leave

        tbEDesig1.Text = UCase(Trim(tbEDesig1.Text))
        tbEDesig2.Text = tbEDesig1.Text

    End Sub

    Private Sub TbESSN1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbESSN1.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbESSN1_Leave(sender As Object, e As EventArgs) Handles tbESSN1.Leave

        tbESSN2.Text = tbESSN1.Text

    End Sub

    ''' <summary>
    ''' Active, ATADSW, Inactive and TAR work as one exclusive group, so clicking one clears the
    ''' other three. Click runs after the box toggles, so Checked is its new state. When it is newly
    ''' ticked on a periodic report, the ToDate is recalculated from the rate and the four states.
    ''' </summary>
    Private Sub CbEActive_Click(sender As Object, e As EventArgs) Handles cbEActive.Click
        DataHasChanged = True
        cbETAR.Checked = False
        cbEInactive.Checked = False
        cbEATADSW.Checked = False
        If cbEActive.Checked = True Then
            If cbEPeriodic.Checked = True Then
                Dim strToDate As String = PopulateToDate(tbERate1.Text, cbEActive.CheckState, cbEInactive.CheckState, cbETAR.CheckState, cbEATADSW.CheckState)
                If Len(strToDate.Trim) > 0 Then
                    dteEToDate.Value = strToDate
                    dteEToDate.Visible = True
                Else
                    ' An empty ToDate sends the user back to the rate box, since the rate is one
                    ' of the inputs.
                    tbERate1.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Behaves the same as CbEActive_Click, with ATADSW as the one box left checked.
    ''' </summary>
    Private Sub CbEATADSW_Click(sender As Object, e As EventArgs) Handles cbEATADSW.Click
        DataHasChanged = True
        cbEActive.Checked = False
        cbETAR.Checked = False
        cbEInactive.Checked = False
        If cbEATADSW.Checked = True Then
            If cbEPeriodic.Checked = True Then
                Dim strToDate As String = PopulateToDate(tbERate1.Text, cbEActive.CheckState, cbEInactive.CheckState, cbETAR.CheckState, cbEATADSW.CheckState)
                If Len(strToDate.Trim) > 0 Then
                    dteEToDate.Value = strToDate
                    dteEToDate.Visible = True
                Else
                    tbERate1.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Behaves the same as CbEActive_Click, with Inactive as the one box left checked.
    ''' </summary>
    Private Sub CbEInactive_Click(sender As Object, e As EventArgs) Handles cbEInactive.Click
        DataHasChanged = True
        cbEActive.Checked = False
        cbETAR.Checked = False
        cbEATADSW.Checked = False
        If cbEInactive.Checked = True Then
            If cbEPeriodic.Checked = True Then
                Dim strToDate As String = PopulateToDate(tbERate1.Text, cbEActive.CheckState, cbEInactive.CheckState, cbETAR.CheckState, cbEATADSW.CheckState)
                If Len(strToDate.Trim) > 0 Then
                    dteEToDate.Value = strToDate
                    dteEToDate.Visible = True
                Else
                    tbERate1.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Behaves the same as CbEActive_Click, with TAR as the one box left checked.
    ''' </summary>
    Private Sub CbETAR_Click(sender As Object, e As EventArgs) Handles cbETAR.Click
        DataHasChanged = True
        cbEActive.Checked = False
        cbEInactive.Checked = False
        cbEATADSW.Checked = False
        If cbETAR.Checked = True Then
            If cbEPeriodic.Checked = True Then
                Dim strToDate As String = PopulateToDate(tbERate1.Text, cbEActive.CheckState, cbEInactive.CheckState, cbETAR.CheckState, cbEATADSW.CheckState)
                If Len(strToDate.Trim) > 0 Then
                    dteEToDate.Value = strToDate
                    dteEToDate.Visible = True
                Else
                    tbERate1.Focus()
                End If
            End If
        End If

    End Sub

    Private Sub TbEUIC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEUIC.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbEUIC_Leave(sender As Object, e As EventArgs) Handles tbEUIC.Leave

        tbEUIC.Text = UCase(Trim(tbEUIC.Text))

    End Sub

    Private Sub TbEShipStation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEShipStation.TextChanged
        DataHasChanged = True
    End Sub

    Private Sub TbEShipStation_Leave(sender As Object, e As EventArgs) Handles tbEShipStation.Leave

        tbEShipStation.Text = UCase(Trim(tbEShipStation.Text))

    End Sub

    ''' <summary>
    ''' Periodic and Special exclude each other. A periodic ToDate needs both the rate and one of
    ''' the four component boxes, so without a component box the user is sent to the rate box.
    ''' </summary>
    Private Sub CbEPeriodic_Click(sender As Object, e As EventArgs) Handles cbEPeriodic.Click
        DataHasChanged = True
        cbESpecial.Checked = False
        If cbEPeriodic.Checked = True Then
            If cbEActive.Checked = True OrElse cbEInactive.Checked = True OrElse cbETAR.Checked = True OrElse cbEATADSW.Checked = True Then
                Dim strToDate As String = PopulateToDate(tbERate1.Text, cbEActive.CheckState, cbEInactive.CheckState, cbETAR.CheckState, cbEATADSW.CheckState)
                If strToDate IsNot Nothing AndAlso Len(strToDate.Trim) > 0 Then
                    ' Only this path sets the display format before the ToDate is shown.
                    dteEToDate.CustomFormat = "yyMMMdd"
                    dteEToDate.Value = strToDate
                    dteEToDate.Visible = True
                Else
                    cbEPeriodic.Focus()
                End If
            Else
                MsgBox("Blocks 2 and 5 are required to determine the ToDate of the Periodic Report ", MsgBoxStyle.Critical, "BELREBEX Error")
                tbERate1.Focus()
            End If
        End If

    End Sub

    Private Sub CbEDetInd_Click(sender As Object, e As EventArgs) Handles cbEDetInd.Click
        TurnOffECheckBox()

    End Sub

    Private Sub CbEFrocking_Click(sender As Object, e As EventArgs) Handles cbEFrocking.Click
        TurnOffECheckBox()

    End Sub

    ''' <summary>
    ''' Shared by the Detachment and Frocking clicks: each clears Special but can stay checked
    ''' together with Periodic.
    ''' </summary>
    Private Sub TurnOffECheckBox()

        DataHasChanged = True
        cbESpecial.Checked = False

    End Sub

    ''' <summary>
    ''' Special excludes Periodic, Detachment and Frocking. The ToDate picker is left as it is.
    ''' </summary>
    Private Sub CbESpecial_Click(sender As Object, e As EventArgs) Handles cbESpecial.Click
        DataHasChanged = True
        cbEPeriodic.Checked = False
        cbEDetInd.Checked = False
        cbEFrocking.Checked = False
    End Sub

End Class
