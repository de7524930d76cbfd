<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NF_HowTo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbHowTo = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tbHowTo
        '
        Me.tbHowTo.Location = New System.Drawing.Point(12, 12)
        Me.tbHowTo.Multiline = True
        Me.tbHowTo.Name = "tbHowTo"
        Me.tbHowTo.ReadOnly = True
        Me.tbHowTo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbHowTo.Size = New System.Drawing.Size(460, 300)
        Me.tbHowTo.Text = "Create a Database:" & vbCrLf &
            "  1. Select File/Create Database." & vbCrLf &
            "  2. Pick a folder and a file name, and select Save. The new database opens." & vbCrLf & vbCrLf &
            "Open a Database:" & vbCrLf &
            "  1. Select File/Open Database." & vbCrLf &
            "  2. Pick a database in the new format, and select Open." & vbCrLf & vbCrLf &
            "Convert a Database:" & vbCrLf &
            "  1. Select File/Close Database." & vbCrLf &
            "  2. Select File/Create Database to make a new, empty database." & vbCrLf &
            "  3. Select Help/Convert Database." & vbCrLf &
            "  4. Pick the database in the old format, and select Open. Its folders and" & vbCrLf &
            "     reports are copied into the new database."
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(397, 322)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.Text = "OK"
        '
        'NF_HowTo
        '
        Me.AcceptButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(484, 357)
        Me.Controls.Add(Me.tbHowTo)
        Me.Controls.Add(Me.cmdOK)
        Me.Name = "NF_HowTo"
        Me.Text = "BELREBEX - How To"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbHowTo As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
