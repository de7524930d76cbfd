' Fills the combo boxes before any template is loaded, and makes the main form visible again when
' this form is disposed.
Partial Public Class NF_Template
    Inherits System.Windows.Forms.Form

    Private Sub NF_Template_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        My.Forms.NF_Main.Visible = True
    End Sub

    Private Sub NF_Template_Load( sender As Object,  e As EventArgs) Handles MyBase.Load
        FillComboBoxesTemplate()

        ' Only the "Load" screen action loads a template, taking its folder from the main form's
        ' folder selection text.
        If My.Settings.ScreenAction = "Load" Then
            LoadTemplateForm(My.Forms.NF_Main.tbFolderSelection.Text)
        End If
    End Sub
End Class
