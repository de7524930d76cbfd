<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NF_Search
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NF_Search))
        Me.tbSCriteria = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbSSSN = New System.Windows.Forms.CheckBox()
        Me.cbSName = New System.Windows.Forms.CheckBox()
        Me.cmdSCancel = New System.Windows.Forms.Button()
        Me.cmdSFind = New System.Windows.Forms.Button()
        Me.tbSRptId = New System.Windows.Forms.TextBox()
        Me.tbSFolderID = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbSCriteria
        '
        Me.tbSCriteria.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSCriteria.Location = New System.Drawing.Point(89, 9)
        Me.tbSCriteria.Name = "tbSCriteria"
        Me.tbSCriteria.Size = New System.Drawing.Size(240, 26)
        Me.tbSCriteria.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter Criteria:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbSSSN)
        Me.GroupBox1.Controls.Add(Me.cbSName)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(140, 40)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search By"
        '
        'cbSSSN
        '
        Me.cbSSSN.AutoSize = True
        Me.cbSSSN.Location = New System.Drawing.Point(80, 18)
        Me.cbSSSN.Name = "cbSSSN"
        Me.cbSSSN.Size = New System.Drawing.Size(48, 17)
        Me.cbSSSN.TabIndex = 3
        Me.cbSSSN.Text = "SSN"
        Me.cbSSSN.UseVisualStyleBackColor = True
        '
        'cbSName
        '
        Me.cbSName.AutoSize = True
        Me.cbSName.Location = New System.Drawing.Point(12, 18)
        Me.cbSName.Name = "cbSName"
        Me.cbSName.Size = New System.Drawing.Size(54, 17)
        Me.cbSName.TabIndex = 2
        Me.cbSName.Text = "FullName"
        Me.cbSName.UseVisualStyleBackColor = True
        '
        'cmdSCancel
        '
        Me.cmdSCancel.Location = New System.Drawing.Point(179, 58)
        Me.cmdSCancel.Name = "cmdSCancel"
        Me.cmdSCancel.Size = New System.Drawing.Size(72, 28)
        Me.cmdSCancel.TabIndex = 3
        Me.cmdSCancel.Text = "Cancel"
        Me.cmdSCancel.UseVisualStyleBackColor = True
        '
        'cmdSFind
        '
        Me.cmdSFind.Location = New System.Drawing.Point(257, 58)
        Me.cmdSFind.Name = "cmdSFind"
        Me.cmdSFind.Size = New System.Drawing.Size(72, 28)
        Me.cmdSFind.TabIndex = 4
        Me.cmdSFind.Text = "Find"
        Me.cmdSFind.UseVisualStyleBackColor = True
        '
        'tbSRptId
        '
        Me.tbSRptId.Location = New System.Drawing.Point(163, 37)
        Me.tbSRptId.Name = "tbSRptId"
        Me.tbSRptId.Size = New System.Drawing.Size(51, 20)
        Me.tbSRptId.TabIndex = 5
        '
        'tbSFolderID
        '
        Me.tbSFolderID.Location = New System.Drawing.Point(235, 37)
        Me.tbSFolderID.Name = "tbSFolderID"
        Me.tbSFolderID.Size = New System.Drawing.Size(51, 20)
        Me.tbSFolderID.TabIndex = 6
        '
        'NF_Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(349, 103)
        Me.Controls.Add(Me.tbSFolderID)
        Me.Controls.Add(Me.tbSRptId)
        Me.Controls.Add(Me.cmdSFind)
        Me.Controls.Add(Me.cmdSCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbSCriteria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NF_Search"
        Me.Text = "BELREBEX - Find Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbSCriteria As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSFind As System.Windows.Forms.Button
    Friend WithEvents tbSRptId As System.Windows.Forms.TextBox
    Friend WithEvents cbSSSN As System.Windows.Forms.CheckBox
    Friend WithEvents cbSName As System.Windows.Forms.CheckBox
    Friend WithEvents tbSFolderID As System.Windows.Forms.TextBox
End Class
