<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NF_Validate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NF_Validate))
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.tbProblems = New System.Windows.Forms.TextBox()
        Me.tbErrors = New System.Windows.Forms.TextBox()
        Me.tbValidType = New System.Windows.Forms.TextBox()
        Me.tbSP = New System.Windows.Forms.TextBox()
        Me.tbProg = New System.Windows.Forms.TextBox()
        Me.tbProm = New System.Windows.Forms.TextBox()
        Me.tbMP = New System.Windows.Forms.TextBox()
        Me.tbEP = New System.Windows.Forms.TextBox()
        Me.tbGroup = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(176, 420)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(92, 31)
        Me.cmdStart.TabIndex = 0
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(390, 420)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(92, 31)
        Me.cmdDone.TabIndex = 1
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.Location = New System.Drawing.Point(283, 420)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(92, 31)
        Me.cmdPrint.TabIndex = 2
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'tbProblems
        '
        Me.tbProblems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbProblems.Location = New System.Drawing.Point(10, 41)
        Me.tbProblems.Multiline = True
        Me.tbProblems.Name = "tbProblems"
        Me.tbProblems.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbProblems.Size = New System.Drawing.Size(471, 365)
        Me.tbProblems.TabIndex = 3
        '
        'tbErrors
        '
        Me.tbErrors.Location = New System.Drawing.Point(439, 20)
        Me.tbErrors.Name = "tbErrors"
        Me.tbErrors.Size = New System.Drawing.Size(32, 20)
        Me.tbErrors.TabIndex = 4
        Me.tbErrors.Visible = False
        '
        'tbValidType
        '
        Me.tbValidType.Location = New System.Drawing.Point(402, 20)
        Me.tbValidType.Name = "tbValidType"
        Me.tbValidType.Size = New System.Drawing.Size(32, 20)
        Me.tbValidType.TabIndex = 5
        Me.tbValidType.Visible = False
        '
        'tbSP
        '
        Me.tbSP.Location = New System.Drawing.Point(365, 20)
        Me.tbSP.Name = "tbSP"
        Me.tbSP.Size = New System.Drawing.Size(32, 20)
        Me.tbSP.TabIndex = 6
        Me.tbSP.Visible = False
        '
        'tbProg
        '
        Me.tbProg.Location = New System.Drawing.Point(328, 20)
        Me.tbProg.Name = "tbProg"
        Me.tbProg.Size = New System.Drawing.Size(32, 20)
        Me.tbProg.TabIndex = 7
        Me.tbProg.Visible = False
        '
        'tbProm
        '
        Me.tbProm.Location = New System.Drawing.Point(291, 20)
        Me.tbProm.Name = "tbProm"
        Me.tbProm.Size = New System.Drawing.Size(32, 20)
        Me.tbProm.TabIndex = 8
        Me.tbProm.Visible = False
        '
        'tbMP
        '
        Me.tbMP.Location = New System.Drawing.Point(254, 20)
        Me.tbMP.Name = "tbMP"
        Me.tbMP.Size = New System.Drawing.Size(32, 20)
        Me.tbMP.TabIndex = 9
        Me.tbMP.Visible = False
        '
        'tbEP
        '
        Me.tbEP.Location = New System.Drawing.Point(217, 20)
        Me.tbEP.Name = "tbEP"
        Me.tbEP.Size = New System.Drawing.Size(32, 20)
        Me.tbEP.TabIndex = 10
        Me.tbEP.Visible = False
        '
        'tbGroup
        '
        Me.tbGroup.Location = New System.Drawing.Point(180, 20)
        Me.tbGroup.Name = "tbGroup"
        Me.tbGroup.Size = New System.Drawing.Size(32, 20)
        Me.tbGroup.TabIndex = 11
        Me.tbGroup.Visible = False
        '
        'NF_Validate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 463)
        Me.Controls.Add(Me.tbGroup)
        Me.Controls.Add(Me.tbEP)
        Me.Controls.Add(Me.tbMP)
        Me.Controls.Add(Me.tbProm)
        Me.Controls.Add(Me.tbProg)
        Me.Controls.Add(Me.tbSP)
        Me.Controls.Add(Me.tbValidType)
        Me.Controls.Add(Me.tbErrors)
        Me.Controls.Add(Me.tbProblems)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdStart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NF_Validate"
        Me.Text = "BELREBEX - Validate"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents tbProblems As System.Windows.Forms.TextBox
    Friend WithEvents tbErrors As System.Windows.Forms.TextBox
    Friend WithEvents tbValidType As System.Windows.Forms.TextBox
    Friend WithEvents tbSP As System.Windows.Forms.TextBox
    Friend WithEvents tbProg As System.Windows.Forms.TextBox
    Friend WithEvents tbProm As System.Windows.Forms.TextBox
    Friend WithEvents tbMP As System.Windows.Forms.TextBox
    Friend WithEvents tbEP As System.Windows.Forms.TextBox
    Friend WithEvents tbGroup As System.Windows.Forms.TextBox
End Class
