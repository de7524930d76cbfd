' Sets up the chief form. On load it maximizes, fills combo boxes and runs the folder and
' promotion calculations, then loads a saved report or builds one from a template, depending on
' the ScreenAction setting.
Partial Class NF_Chief
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Replaces the inherited class style with a fixed value instead of adding bits to it.
            cp.ClassStyle = 520
            Return cp
        End Get
    End Property

#Region "Form Events"

    Private Sub NF_Chief_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated


        ' Runs on every activation, so focus goes back to the last-name box each time the form is
        ' re-entered.
        Me.tbCLastName.Focus()

    End Sub

    Private Sub NF_Chief_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        FillComboBoxesChief()
        CalcChiefFolderTraits()
        CalcPromSummary()

        'Load a saved report, or create a new one from the selected template.
        If My.Settings.ScreenAction = "Load" Then
            LoadChiefForm(NF_Main.tbRptId.Text)
            ' Reset after loading so the freshly loaded report starts out unmodified.
            DataHasChanged = False
        ElseIf My.Settings.ScreenAction = "Create" Then
            Call LoadChiefFromTemplate(NF_Main.tbFolderSelection.Text)
        End If
        ' Runs after the load or create step so it works on the report's data.
        CalcChiefIndTrait()
        If cbCNOB.Checked = True Then
            ' Overrides any calculated group average with zero in fixed-point format.
            tbCSumGrpAvg.Text = (0).ToString("f")
        End If
        Me.AutoSummaryToolStripMenuItem.CheckState = If(CheckAutoSummary(), CheckState.Checked, CheckState.Unchecked)

    End Sub
#End Region

End Class
