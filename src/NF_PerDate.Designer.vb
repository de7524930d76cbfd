<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NF_PerDate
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NF_PerDate))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.AddPanel = New System.Windows.Forms.Panel()
        Me.cboPDate = New System.Windows.Forms.ComboBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cboPGrade = New System.Windows.Forms.ComboBox()
        Me.cboPClass = New System.Windows.Forms.ComboBox()
        Me.EditPanel = New System.Windows.Forms.Panel()
        Me.cmdCancelEdit = New System.Windows.Forms.Button()
        Me.cmdSaveEdit = New System.Windows.Forms.Button()
        Me.tbPDate = New System.Windows.Forms.TextBox()
        Me.tbPGrade = New System.Windows.Forms.TextBox()
        Me.tbPClass = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPanel.SuspendLayout()
        Me.EditPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.CausesValidation = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colClass, Me.colGrade, Me.colDate})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(18, 12)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView1.Size = New System.Drawing.Size(251, 370)
        Me.DataGridView1.TabIndex = 0
        '
        'colClass
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colClass.DefaultCellStyle = DataGridViewCellStyle2
        Me.colClass.HeaderText = "Class"
        Me.colClass.MaxInputLength = 1
        Me.colClass.Name = "colClass"
        Me.colClass.ReadOnly = True
        Me.colClass.Width = 75
        '
        'colGrade
        '
        Me.colGrade.HeaderText = "Grade"
        Me.colGrade.MaxInputLength = 2
        Me.colGrade.Name = "colGrade"
        Me.colGrade.ReadOnly = True
        Me.colGrade.Width = 75
        '
        'colDate
        '
        Me.colDate.HeaderText = "Date"
        Me.colDate.MaxInputLength = 5
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        Me.colDate.Width = 75
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(10, 388)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(53, 34)
        Me.cmdAdd.TabIndex = 1
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(79, 388)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(53, 34)
        Me.cmdDelete.TabIndex = 2
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(150, 388)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(53, 34)
        Me.cmdEdit.TabIndex = 3
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(217, 388)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(53, 34)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'AddPanel
        '
        Me.AddPanel.Controls.Add(Me.cboPDate)
        Me.AddPanel.Controls.Add(Me.cmdCancel)
        Me.AddPanel.Controls.Add(Me.cmdSave)
        Me.AddPanel.Controls.Add(Me.cboPGrade)
        Me.AddPanel.Controls.Add(Me.cboPClass)
        Me.AddPanel.Location = New System.Drawing.Point(10, 354)
        Me.AddPanel.Name = "AddPanel"
        Me.AddPanel.Size = New System.Drawing.Size(265, 82)
        Me.AddPanel.TabIndex = 5
        Me.AddPanel.Visible = False
        '
        'cboPDate
        '
        Me.cboPDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPDate.FormattingEnabled = True
        Me.cboPDate.Location = New System.Drawing.Point(177, 9)
        Me.cboPDate.Name = "cboPDate"
        Me.cboPDate.Size = New System.Drawing.Size(74, 26)
        Me.cboPDate.TabIndex = 5
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(130, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(85, 24)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(39, 40)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(85, 24)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cboPGrade
        '
        Me.cboPGrade.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPGrade.FormattingEnabled = True
        Me.cboPGrade.Location = New System.Drawing.Point(95, 9)
        Me.cboPGrade.Name = "cboPGrade"
        Me.cboPGrade.Size = New System.Drawing.Size(74, 26)
        Me.cboPGrade.TabIndex = 1
        '
        'cboPClass
        '
        Me.cboPClass.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPClass.FormattingEnabled = True
        Me.cboPClass.Location = New System.Drawing.Point(14, 9)
        Me.cboPClass.Name = "cboPClass"
        Me.cboPClass.Size = New System.Drawing.Size(74, 26)
        Me.cboPClass.TabIndex = 0
        '
        'EditPanel
        '
        Me.EditPanel.Controls.Add(Me.cmdCancelEdit)
        Me.EditPanel.Controls.Add(Me.cmdSaveEdit)
        Me.EditPanel.Controls.Add(Me.tbPDate)
        Me.EditPanel.Controls.Add(Me.tbPGrade)
        Me.EditPanel.Controls.Add(Me.tbPClass)
        Me.EditPanel.Location = New System.Drawing.Point(10, 351)
        Me.EditPanel.Name = "EditPanel"
        Me.EditPanel.Size = New System.Drawing.Size(265, 82)
        Me.EditPanel.TabIndex = 6
        Me.EditPanel.Visible = False
        '
        'cmdCancelEdit
        '
        Me.cmdCancelEdit.Location = New System.Drawing.Point(130, 46)
        Me.cmdCancelEdit.Name = "cmdCancelEdit"
        Me.cmdCancelEdit.Size = New System.Drawing.Size(85, 24)
        Me.cmdCancelEdit.TabIndex = 5
        Me.cmdCancelEdit.Text = "Cancel"
        Me.cmdCancelEdit.UseVisualStyleBackColor = True
        '
        'cmdSaveEdit
        '
        Me.cmdSaveEdit.Location = New System.Drawing.Point(39, 46)
        Me.cmdSaveEdit.Name = "cmdSaveEdit"
        Me.cmdSaveEdit.Size = New System.Drawing.Size(85, 24)
        Me.cmdSaveEdit.TabIndex = 4
        Me.cmdSaveEdit.Text = "Save"
        Me.cmdSaveEdit.UseVisualStyleBackColor = True
        '
        'tbPDate
        '
        Me.tbPDate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPDate.Location = New System.Drawing.Point(180, 10)
        Me.tbPDate.MaxLength = 5
        Me.tbPDate.Name = "tbPDate"
        Me.tbPDate.Size = New System.Drawing.Size(71, 26)
        Me.tbPDate.TabIndex = 2
        '
        'tbPGrade
        '
        Me.tbPGrade.Enabled = False
        Me.tbPGrade.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPGrade.Location = New System.Drawing.Point(113, 10)
        Me.tbPGrade.MaxLength = 2
        Me.tbPGrade.Name = "tbPGrade"
        Me.tbPGrade.Size = New System.Drawing.Size(44, 26)
        Me.tbPGrade.TabIndex = 1
        '
        'tbPClass
        '
        Me.tbPClass.Enabled = False
        Me.tbPClass.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPClass.Location = New System.Drawing.Point(14, 8)
        Me.tbPClass.MaxLength = 1
        Me.tbPClass.Name = "tbPClass"
        Me.tbPClass.Size = New System.Drawing.Size(79, 26)
        Me.tbPClass.TabIndex = 0
        Me.tbPClass.WordWrap = False
        '
        'NF_PerDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 431)
        Me.Controls.Add(Me.EditPanel)
        Me.Controls.Add(Me.AddPanel)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NF_PerDate"
        Me.Text = "BELREBEX - Periodic Dates"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPanel.ResumeLayout(False)
        Me.EditPanel.ResumeLayout(False)
        Me.EditPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents AddPanel As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cboPGrade As System.Windows.Forms.ComboBox
    Friend WithEvents cboPClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboPDate As System.Windows.Forms.ComboBox
    Friend WithEvents EditPanel As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelEdit As System.Windows.Forms.Button
    Friend WithEvents cmdSaveEdit As System.Windows.Forms.Button
    Friend WithEvents tbPDate As System.Windows.Forms.TextBox
    Friend WithEvents tbPGrade As System.Windows.Forms.TextBox
    Friend WithEvents tbPClass As System.Windows.Forms.TextBox
    Friend WithEvents colClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGrade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
