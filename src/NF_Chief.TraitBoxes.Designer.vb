Partial Class NF_Chief
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.tbCMilTraitDn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCMilTraitDn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCMilTraitDn.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCMilTraitDn.Location = New System.Drawing.Point(208, 591)
        Me.tbCMilTraitDn.MaxLength = 100
        Me.tbCMilTraitDn.Multiline = True
        Me.tbCMilTraitDn.Name = "tbCMilTraitDn"
        Me.tbCMilTraitDn.ReadOnly = True
        Me.tbCMilTraitDn.Size = New System.Drawing.Size(170, 186)
        Me.tbCMilTraitDn.TabIndex = 54
        Me.tbCMilTraitDn.TabStop = False
        '
        'tbCTraitBlockDn7
        '
        Me.tbCTraitBlockDn7.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockDn7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockDn7.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTraitBlockDn7.Location = New System.Drawing.Point(45, 615)
        Me.tbCTraitBlockDn7.MaxLength = 100
        Me.tbCTraitBlockDn7.Multiline = True
        Me.tbCTraitBlockDn7.Name = "tbCTraitBlockDn7"
        Me.tbCTraitBlockDn7.ReadOnly = True
        Me.tbCTraitBlockDn7.Size = New System.Drawing.Size(167, 161)
        Me.tbCTraitBlockDn7.TabIndex = 52
        Me.tbCTraitBlockDn7.TabStop = False
        '
        'tbCTraitBlockTitle7
        '
        Me.tbCTraitBlockTitle7.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockTitle7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockTitle7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockTitle7.Location = New System.Drawing.Point(45, 582)
        Me.tbCTraitBlockTitle7.MaxLength = 50
        Me.tbCTraitBlockTitle7.Multiline = True
        Me.tbCTraitBlockTitle7.Name = "tbCTraitBlockTitle7"
        Me.tbCTraitBlockTitle7.ReadOnly = True
        Me.tbCTraitBlockTitle7.Size = New System.Drawing.Size(150, 34)
        Me.tbCTraitBlockTitle7.TabIndex = 51
        Me.tbCTraitBlockTitle7.TabStop = False
        Me.tbCTraitBlockTitle7.WordWrap = False
        '
        'cbCMILDN3
        '
        Me.cbCMILDN3.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMILDN3.Location = New System.Drawing.Point(397, 720)
        Me.cbCMILDN3.MaxLength = 400
        Me.cbCMILDN3.Multiline = True
        Me.cbCMILDN3.Name = "cbCMILDN3"
        Me.cbCMILDN3.Size = New System.Drawing.Size(545, 42)
        Me.cbCMILDN3.TabIndex = 60
        '
        'cbCMILDN2
        '
        Me.cbCMILDN2.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMILDN2.Location = New System.Drawing.Point(397, 652)
        Me.cbCMILDN2.MaxLength = 400
        Me.cbCMILDN2.Multiline = True
        Me.cbCMILDN2.Name = "cbCMILDN2"
        Me.cbCMILDN2.Size = New System.Drawing.Size(545, 42)
        Me.cbCMILDN2.TabIndex = 58
        '
        'cbCMILDN1
        '
        Me.cbCMILDN1.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCMILDN1.Location = New System.Drawing.Point(397, 589)
        Me.cbCMILDN1.MaxLength = 400
        Me.cbCMILDN1.Multiline = True
        Me.cbCMILDN1.Name = "cbCMILDN1"
        Me.cbCMILDN1.Size = New System.Drawing.Size(545, 42)
        Me.cbCMILDN1.TabIndex = 56
        '
        'coCMILTraitGd
        '
        Me.coCMILTraitGd.DropDownWidth = 146
        Me.coCMILTraitGd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCMILTraitGd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.coCMILTraitGd.Location = New System.Drawing.Point(221, 565)
        Me.coCMILTraitGd.MaxLength = 146
        Me.coCMILTraitGd.Name = "coCMILTraitGd"
        Me.coCMILTraitGd.Size = New System.Drawing.Size(145, 23)
        Me.coCMILTraitGd.TabIndex = 53
        Me.coCMILTraitGd.Text = "Select Performance Grade"
        '
        'cbCTeam
        '
        Me.cbCTeam.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbCTeam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCTeam.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTeam.Location = New System.Drawing.Point(332, 534)
        Me.cbCTeam.MaxLength = 3
        Me.cbCTeam.Name = "cbCTeam"
        Me.cbCTeam.ReadOnly = True
        Me.cbCTeam.Size = New System.Drawing.Size(46, 26)
        Me.cbCTeam.TabIndex = 41
        Me.cbCTeam.TabStop = False
        Me.cbCTeam.WordWrap = False
        '
        'tbCTraitBlockNum6
        '
        Me.tbCTraitBlockNum6.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockNum6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockNum6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockNum6.Location = New System.Drawing.Point(44, 346)
        Me.tbCTraitBlockNum6.MaxLength = 3
        Me.tbCTraitBlockNum6.Name = "tbCTraitBlockNum6"
        Me.tbCTraitBlockNum6.ReadOnly = True
        Me.tbCTraitBlockNum6.Size = New System.Drawing.Size(36, 15)
        Me.tbCTraitBlockNum6.TabIndex = 36
        Me.tbCTraitBlockNum6.TabStop = False
        Me.tbCTraitBlockNum6.WordWrap = False
        '
        'lblCommentError16
        '
        Me.lblCommentError16.AutoSize = True
        Me.lblCommentError16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError16.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError16.Location = New System.Drawing.Point(523, 350)
        Me.lblCommentError16.Name = "lblCommentError16"
        Me.lblCommentError16.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError16.TabIndex = 43
        Me.lblCommentError16.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" & _
            "ated."
        Me.lblCommentError16.Visible = False
        '
        'tbCTeamTraitDn
        '
        Me.tbCTeamTraitDn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTeamTraitDn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTeamTraitDn.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTeamTraitDn.Location = New System.Drawing.Point(209, 373)
        Me.tbCTeamTraitDn.MaxLength = 100
        Me.tbCTeamTraitDn.Multiline = True
        Me.tbCTeamTraitDn.Name = "tbCTeamTraitDn"
        Me.tbCTeamTraitDn.ReadOnly = True
        Me.tbCTeamTraitDn.Size = New System.Drawing.Size(170, 186)
        Me.tbCTeamTraitDn.TabIndex = 40
        Me.tbCTeamTraitDn.TabStop = False
        '
        'tbCTraitBlockDn6
        '
        Me.tbCTraitBlockDn6.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockDn6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockDn6.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTraitBlockDn6.Location = New System.Drawing.Point(44, 397)
        Me.tbCTraitBlockDn6.MaxLength = 100
        Me.tbCTraitBlockDn6.Multiline = True
        Me.tbCTraitBlockDn6.Name = "tbCTraitBlockDn6"
        Me.tbCTraitBlockDn6.ReadOnly = True
        Me.tbCTraitBlockDn6.Size = New System.Drawing.Size(167, 161)
        Me.tbCTraitBlockDn6.TabIndex = 38
        Me.tbCTraitBlockDn6.TabStop = False
        Me.tbCTraitBlockDn6.WordWrap = False
        '
        'tbCTraitBlockTitle6
        '
        Me.tbCTraitBlockTitle6.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockTitle6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockTitle6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockTitle6.Location = New System.Drawing.Point(44, 364)
        Me.tbCTraitBlockTitle6.MaxLength = 50
        Me.tbCTraitBlockTitle6.Multiline = True
        Me.tbCTraitBlockTitle6.Name = "tbCTraitBlockTitle6"
        Me.tbCTraitBlockTitle6.ReadOnly = True
        Me.tbCTraitBlockTitle6.Size = New System.Drawing.Size(150, 34)
        Me.tbCTraitBlockTitle6.TabIndex = 37
        Me.tbCTraitBlockTitle6.TabStop = False
        Me.tbCTraitBlockTitle6.WordWrap = False
        '
        'cbCTEAMDN3
        '
        Me.cbCTEAMDN3.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTEAMDN3.Location = New System.Drawing.Point(396, 502)
        Me.cbCTEAMDN3.MaxLength = 400
        Me.cbCTEAMDN3.Multiline = True
        Me.cbCTEAMDN3.Name = "cbCTEAMDN3"
        Me.cbCTEAMDN3.Size = New System.Drawing.Size(545, 42)
        Me.cbCTEAMDN3.TabIndex = 46
        '
        'cbCTEAMDN2
        '
        Me.cbCTEAMDN2.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTEAMDN2.Location = New System.Drawing.Point(396, 434)
        Me.cbCTEAMDN2.MaxLength = 400
        Me.cbCTEAMDN2.Multiline = True
        Me.cbCTEAMDN2.Name = "cbCTEAMDN2"
        Me.cbCTEAMDN2.Size = New System.Drawing.Size(545, 42)
        Me.cbCTEAMDN2.TabIndex = 44
        '
        'cbCTEAMDN1
        '
        Me.cbCTEAMDN1.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCTEAMDN1.Location = New System.Drawing.Point(396, 371)
        Me.cbCTEAMDN1.MaxLength = 400
        Me.cbCTEAMDN1.Multiline = True
        Me.cbCTEAMDN1.Name = "cbCTEAMDN1"
        Me.cbCTEAMDN1.Size = New System.Drawing.Size(545, 42)
        Me.cbCTEAMDN1.TabIndex = 42
        '
        'coCTEAMTraitGd
        '
        Me.coCTEAMTraitGd.DropDownWidth = 146
        Me.coCTEAMTraitGd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCTEAMTraitGd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.coCTEAMTraitGd.Location = New System.Drawing.Point(220, 347)
        Me.coCTEAMTraitGd.MaxLength = 146
        Me.coCTEAMTraitGd.Name = "coCTEAMTraitGd"
        Me.coCTEAMTraitGd.Size = New System.Drawing.Size(145, 23)
        Me.coCTEAMTraitGd.TabIndex = 39
        Me.coCTEAMTraitGd.Text = "Select Performance Grade"
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBox12.Location = New System.Drawing.Point(15, 502)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(17, 114)
        Me.TextBox12.TabIndex = 48
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "U" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "U" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TextBox11.Location = New System.Drawing.Point(15, 168)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(17, 149)
        Me.TextBox11.TabIndex = 33
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "H" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R"
        '
        'LineShape44
        '
        Me.LineShape44.BackColor = System.Drawing.Color.Black
        Me.LineShape44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape44.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape44.Location = New System.Drawing.Point(0, 81)
        Me.LineShape44.Name = "LineShape44"
        Me.LineShape44.Size = New System.Drawing.Size(960, 4)
        Me.LineShape44.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 1138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 14)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "48.  Summary Group Breakdown"
        '
        'cbCEO
        '
        Me.cbCEO.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbCEO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cbCEO.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCEO.Location = New System.Drawing.Point(331, 314)
        Me.cbCEO.MaxLength = 3
        Me.cbCEO.Name = "cbCEO"
        Me.cbCEO.ReadOnly = True
        Me.cbCEO.Size = New System.Drawing.Size(46, 26)
        Me.cbCEO.TabIndex = 26
        Me.cbCEO.TabStop = False
        Me.cbCEO.WordWrap = False
        '
        'tbCTraitBlockNum5
        '
        Me.tbCTraitBlockNum5.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockNum5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockNum5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockNum5.Location = New System.Drawing.Point(45, 128)
        Me.tbCTraitBlockNum5.MaxLength = 3
        Me.tbCTraitBlockNum5.Name = "tbCTraitBlockNum5"
        Me.tbCTraitBlockNum5.ReadOnly = True
        Me.tbCTraitBlockNum5.Size = New System.Drawing.Size(36, 15)
        Me.tbCTraitBlockNum5.TabIndex = 21
        Me.tbCTraitBlockNum5.TabStop = False
        Me.tbCTraitBlockNum5.WordWrap = False
        '
        'lblCommentError13
        '
        Me.lblCommentError13.AutoSize = True
        Me.lblCommentError13.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentError13.ForeColor = System.Drawing.Color.Red
        Me.lblCommentError13.Location = New System.Drawing.Point(524, 132)
        Me.lblCommentError13.Name = "lblCommentError13"
        Me.lblCommentError13.Size = New System.Drawing.Size(405, 14)
        Me.lblCommentError13.TabIndex = 28
        Me.lblCommentError13.Text = "You are over the 2 Line limit for Trait Comments. Text over 2 lines will be trunc" & _
            "ated."
        Me.lblCommentError13.Visible = False
        '
        'tbCEOTraitDn
        '
        Me.tbCEOTraitDn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCEOTraitDn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCEOTraitDn.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCEOTraitDn.Location = New System.Drawing.Point(207, 155)
        Me.tbCEOTraitDn.MaxLength = 100
        Me.tbCEOTraitDn.Multiline = True
        Me.tbCEOTraitDn.Name = "tbCEOTraitDn"
        Me.tbCEOTraitDn.ReadOnly = True
        Me.tbCEOTraitDn.Size = New System.Drawing.Size(170, 186)
        Me.tbCEOTraitDn.TabIndex = 25
        Me.tbCEOTraitDn.TabStop = False
        '
        'tbCTraitBlockDn5
        '
        Me.tbCTraitBlockDn5.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockDn5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockDn5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.tbCTraitBlockDn5.Location = New System.Drawing.Point(45, 179)
        Me.tbCTraitBlockDn5.MaxLength = 100
        Me.tbCTraitBlockDn5.Multiline = True
        Me.tbCTraitBlockDn5.Name = "tbCTraitBlockDn5"
        Me.tbCTraitBlockDn5.ReadOnly = True
        Me.tbCTraitBlockDn5.Size = New System.Drawing.Size(167, 161)
        Me.tbCTraitBlockDn5.TabIndex = 23
        Me.tbCTraitBlockDn5.TabStop = False
        Me.tbCTraitBlockDn5.WordWrap = False
        '
        'tbCTraitBlockTitle5
        '
        Me.tbCTraitBlockTitle5.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tbCTraitBlockTitle5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCTraitBlockTitle5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCTraitBlockTitle5.Location = New System.Drawing.Point(45, 146)
        Me.tbCTraitBlockTitle5.MaxLength = 50
        Me.tbCTraitBlockTitle5.Multiline = True
        Me.tbCTraitBlockTitle5.Name = "tbCTraitBlockTitle5"
        Me.tbCTraitBlockTitle5.ReadOnly = True
        Me.tbCTraitBlockTitle5.Size = New System.Drawing.Size(150, 34)
        Me.tbCTraitBlockTitle5.TabIndex = 22
        Me.tbCTraitBlockTitle5.TabStop = False
        Me.tbCTraitBlockTitle5.WordWrap = False
        '
        'cbCEODN3
        '
        Me.cbCEODN3.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCEODN3.Location = New System.Drawing.Point(397, 284)
        Me.cbCEODN3.MaxLength = 400
        Me.cbCEODN3.Multiline = True
        Me.cbCEODN3.Name = "cbCEODN3"
        Me.cbCEODN3.Size = New System.Drawing.Size(545, 42)
        Me.cbCEODN3.TabIndex = 31
        '
        'cbCEODN2
        '
        Me.cbCEODN2.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCEODN2.Location = New System.Drawing.Point(397, 216)
        Me.cbCEODN2.MaxLength = 400
        Me.cbCEODN2.Multiline = True
        Me.cbCEODN2.Name = "cbCEODN2"
        Me.cbCEODN2.Size = New System.Drawing.Size(545, 42)
        Me.cbCEODN2.TabIndex = 29
        '
        'cbCEODN1
        '
        Me.cbCEODN1.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.cbCEODN1.Location = New System.Drawing.Point(397, 153)
        Me.cbCEODN1.MaxLength = 400
        Me.cbCEODN1.Multiline = True
        Me.cbCEODN1.Name = "cbCEODN1"
        Me.cbCEODN1.Size = New System.Drawing.Size(545, 42)
        Me.cbCEODN1.TabIndex = 27
        '
        'coCEOTraitGd
        '
        Me.coCEOTraitGd.DropDownWidth = 146
        Me.coCEOTraitGd.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCEOTraitGd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.coCEOTraitGd.Location = New System.Drawing.Point(221, 129)
        Me.coCEOTraitGd.MaxLength = 146
        Me.coCEOTraitGd.Name = "coCEOTraitGd"
        Me.coCEOTraitGd.Size = New System.Drawing.Size(145, 23)
        Me.coCEOTraitGd.TabIndex = 24
        Me.coCEOTraitGd.Text = "Select Performance Grade"
        '
        'tbCRRSLastName
        '
        Me.tbCRRSLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRRSLastName.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbCRRSLastName.Location = New System.Drawing.Point(3, 1314)
        Me.tbCRRSLastName.MaxLength = 25
        Me.tbCRRSLastName.Name = "tbCRRSLastName"
        Me.tbCRRSLastName.Size = New System.Drawing.Size(139, 24)
        Me.tbCRRSLastName.TabIndex = 122
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(312, 1323)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(10, 13)
        Me.Label24.TabIndex = 129
        Me.Label24.Text = ","
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(563, 1324)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 13)
        Me.Label23.TabIndex = 130
        Me.Label23.Text = ","
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(142, 1321)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(10, 13)
        Me.Label22.TabIndex = 123
        Me.Label22.Text = ","
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(219, 1323)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 13)
        Me.Label18.TabIndex = 127
        Me.Label18.Text = ","
        '
        'tbCRRSUIC
        '
        Me.tbCRRSUIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRRSUIC.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbCRRSUIC.Location = New System.Drawing.Point(575, 1315)
        Me.tbCRRSUIC.MaxLength = 5
        Me.tbCRRSUIC.Name = "tbCRRSUIC"
        Me.tbCRRSUIC.Size = New System.Drawing.Size(71, 24)
        Me.tbCRRSUIC.TabIndex = 131
        '
        'tbCRRSFI
        '
        Me.tbCRRSFI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRRSFI.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.tbCRRSFI.Location = New System.Drawing.Point(154, 1314)
        Me.tbCRRSFI.MaxLength = 1
        Me.tbCRRSFI.Name = "tbCRRSFI"
        Me.tbCRRSFI.Size = New System.Drawing.Size(25, 24)
        Me.tbCRRSFI.TabIndex = 124
        '
        'coCRSState
        '
        Me.coCRSState.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.coCRSState.Location = New System.Drawing.Point(813, 1307)
        Me.coCRSState.MaxLength = 2
        Me.coCRSState.Name = "coCRSState"
        Me.coCRSState.Size = New System.Drawing.Size(49, 23)
        Me.coCRSState.TabIndex = 136
        '
        'mbCRSZipCd
        '
        Me.mbCRSZipCd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbCRSZipCd.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbCRSZipCd.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbCRSZipCd.Location = New System.Drawing.Point(868, 1307)
        Me.mbCRSZipCd.Mask = "00000-9999"
        Me.mbCRSZipCd.Name = "mbCRSZipCd"
        Me.mbCRSZipCd.Size = New System.Drawing.Size(85, 23)
        Me.mbCRSZipCd.TabIndex = 137
        Me.mbCRSZipCd.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbCRSCity
        '
        Me.tbCRSCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSCity.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbCRSCity.Location = New System.Drawing.Point(657, 1307)
        Me.tbCRSCity.MaxLength = 15
        Me.tbCRSCity.Name = "tbCRSCity"
        Me.tbCRSCity.Size = New System.Drawing.Size(150, 23)
        Me.tbCRSCity.TabIndex = 135
        '
        'tbCRSAddress2
        '
        Me.tbCRSAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSAddress2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbCRSAddress2.Location = New System.Drawing.Point(657, 1283)
        Me.tbCRSAddress2.MaxLength = 30
        Me.tbCRSAddress2.Name = "tbCRSAddress2"
        Me.tbCRSAddress2.Size = New System.Drawing.Size(300, 23)
        Me.tbCRSAddress2.TabIndex = 134
        '
        'tbCRSAddress1
        '
        Me.tbCRSAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRSAddress1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.tbCRSAddress1.Location = New System.Drawing.Point(657, 1259)
        Me.tbCRSAddress1.MaxLength = 30
        Me.tbCRSAddress1.Name = "tbCRSAddress1"
        Me.tbCRSAddress1.Size = New System.Drawing.Size(300, 23)
        Me.tbCRSAddress1.TabIndex = 133
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label17.Location = New System.Drawing.Point(657, 1362)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 16)
        Me.Label17.TabIndex = 141
        Me.Label17.Text = "DSN:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label14.Location = New System.Drawing.Point(657, 1337)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 16)
        Me.Label14.TabIndex = 138
        Me.Label14.Text = "Phone:"
        '
        'mbCRSDSN
        '
        Me.mbCRSDSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbCRSDSN.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbCRSDSN.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbCRSDSN.Location = New System.Drawing.Point(714, 1356)
        Me.mbCRSDSN.Mask = "000-0000"
        Me.mbCRSDSN.Name = "mbCRSDSN"
        Me.mbCRSDSN.Size = New System.Drawing.Size(62, 23)
        Me.mbCRSDSN.TabIndex = 142
        Me.mbCRSDSN.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mbCRSPhone
        '
        Me.mbCRSPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mbCRSPhone.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbCRSPhone.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.mbCRSPhone.Location = New System.Drawing.Point(714, 1332)
        Me.mbCRSPhone.Mask = "999-000-0000"
        Me.mbCRSPhone.Name = "mbCRSPhone"
        Me.mbCRSPhone.Size = New System.Drawing.Size(88, 23)
        Me.mbCRSPhone.TabIndex = 139
        Me.mbCRSPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox2.Location = New System.Drawing.Point(318, 1387)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(269, 13)
        Me.TextBox2.TabIndex = 149
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "CUI When Filled In - Previous Editions are Obsolete"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(667, 998)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(264, 15)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "CAREER MILESTONE RECOMMENDATIONS"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label269.Location = New System.Drawing.Point(564, 98)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(178, 15)
        Me.Label269.TabIndex = 19
        Me.Label269.Text = "PERFORMANCE COMMENTS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label272.Location = New System.Drawing.Point(220, 96)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(148, 15)
        Me.Label272.TabIndex = 17
        Me.Label272.Text = "PERFORMANCE GRADE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label256.Location = New System.Drawing.Point(20, 96)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(151, 15)
        Me.Label256.TabIndex = 15
        Me.Label256.Text = "PERFORMANCE TRAITS"
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBlock40LineLimit
        '
        Me.lblBlock40LineLimit.AutoSize = True
        Me.lblBlock40LineLimit.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlock40LineLimit.ForeColor = System.Drawing.Color.Red
        Me.lblBlock40LineLimit.Location = New System.Drawing.Point(564, 818)
        Me.lblBlock40LineLimit.Name = "lblBlock40LineLimit"
        Me.lblBlock40LineLimit.Size = New System.Drawing.Size(370, 14)
        Me.lblBlock40LineLimit.TabIndex = 65
        Me.lblBlock40LineLimit.Text = "You are over the 6 Line limit for Block 40. Text over 6 lines will be truncated."
        Me.lblBlock40LineLimit.Visible = False
        '
        'tbCRSInfo
        '
        Me.tbCRSInfo.BackColor = System.Drawing.SystemColors.Window
        Me.tbCRSInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCRSInfo.Enabled = False
        Me.tbCRSInfo.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRSInfo.ForeColor = System.Drawing.SystemColors.Window
        Me.tbCRSInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tbCRSInfo.Location = New System.Drawing.Point(645, 1111)
        Me.tbCRSInfo.MaxLength = 80
        Me.tbCRSInfo.Multiline = True
        Me.tbCRSInfo.Name = "tbCRSInfo"
        Me.tbCRSInfo.ReadOnly = True
        Me.tbCRSInfo.Size = New System.Drawing.Size(308, 61)
        Me.tbCRSInfo.TabIndex = 106
        Me.tbCRSInfo.TabStop = False
        Me.tbCRSInfo.Visible = False
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(500, 1355)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(32, 14)
        Me.Label155.TabIndex = 146
        Me.Label155.Text = "Date:"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(502, 1271)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(32, 14)
        Me.Label154.TabIndex = 118
        Me.Label154.Text = "Date:"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(4, 1294)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(484, 14)
        Me.Label153.TabIndex = 121
        Me.Label153.Text = "52.Typed name, grade, command, UIC and signature of Regular Reporting Senior on C" & _
            "oncurrent Report"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(4, 1242)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(161, 14)
        Me.Label151.TabIndex = 117
        Me.Label151.Text = "50. Signature of Reporting Senior"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(824, 1212)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(32, 14)
        Me.Label149.TabIndex = 115
        Me.Label149.Text = "Date:"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(657, 1243)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(234, 14)
        Me.Label148.TabIndex = 132
        Me.Label148.Text = "51.  Reporting Senior Address and Phone Number"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(331, 1027)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(93, 14)
        Me.Label144.TabIndex = 82
        Me.Label144.Text = "43.  Member Trait"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(547, 1115)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(76, 14)
        Me.Label143.TabIndex = 104
        Me.Label143.Text = "Early Promote"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(448, 1079)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(102, 14)
        Me.Label142.TabIndex = 87
        Me.Label142.Text = "45.  Group Summary"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(458, 1115)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(74, 14)
        Me.Label141.TabIndex = 102
        Me.Label141.Text = "Must Promote"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(380, 1115)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(61, 14)
        Me.Label140.TabIndex = 100
        Me.Label140.Text = "Promotable"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(295, 1115)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(60, 14)
        Me.Label139.TabIndex = 98
        Me.Label139.Text = "Progressing"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(448, 1039)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(52, 14)
        Me.Label138.TabIndex = 85
        Me.Label138.Text = "44. RSCA"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(181, 1115)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(102, 14)
        Me.Label137.TabIndex = 96
        Me.Label137.Text = "Significant Problems"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label136.Location = New System.Drawing.Point(441, 998)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(72, 15)
        Me.Label136.TabIndex = 71
        Me.Label136.Text = "AVERAGES"
        '
        'cbCStatementNo
        '
        Me.cbCStatementNo.AutoSize = True
        Me.cbCStatementNo.Location = New System.Drawing.Point(467, 1203)
        Me.cbCStatementNo.Name = "cbCStatementNo"
        Me.cbCStatementNo.Size = New System.Drawing.Size(15, 14)
        Me.cbCStatementNo.TabIndex = 114
        Me.cbCStatementNo.UseVisualStyleBackColor = True
        '
        'cbCStatementYes
        '
        Me.cbCStatementYes.AutoSize = True
        Me.cbCStatementYes.Location = New System.Drawing.Point(344, 1203)
        Me.cbCStatementYes.Name = "cbCStatementYes"
        Me.cbCStatementYes.Size = New System.Drawing.Size(15, 14)
        Me.cbCStatementYes.TabIndex = 111
        Me.cbCStatementYes.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(380, 1184)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(79, 42)
        Me.Label135.TabIndex = 112
        Me.Label135.Text = "I do not intend " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to submit a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "statement."
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(266, 1184)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(59, 42)
        Me.Label134.TabIndex = 110
        Me.Label134.Text = "I intend to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "submit a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "statement."
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(4, 1184)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(239, 42)
        Me.Label132.TabIndex = 108
        Me.Label132.Text = "49. Signature of individual evaluated. ""I have seen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this report, been apprised of my performance, and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "understand" & _
            " my right to make a statement."""
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(5, 1173)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(0, 14)
        Me.Label128.TabIndex = 344
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(4, 1080)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(112, 14)
        Me.Label129.TabIndex = 78
        Me.Label129.Text = "42.  Summary Ranking"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(642, 1029)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(88, 28)
        Me.Label127.TabIndex = 90
        Me.Label127.Text = "46.  First " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recommendation"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(4, 1039)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(73, 14)
        Me.Label126.TabIndex = 75
        Me.Label126.Text = "41.  Individual"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(644, 1071)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(88, 28)
        Me.Label125.TabIndex = 92
        Me.Label125.Text = "47.  Second " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recommendation"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label124.Location = New System.Drawing.Point(48, 998)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(210, 15)
        Me.Label124.TabIndex = 69
        Me.Label124.Text = "PROMOTION RECOMMENDATION"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(3, 798)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(878, 14)
        Me.Label121.TabIndex = 64
        Me.Label121.Text = "40. REPORTING SENIOR COMMENTS ON PERFORMANCE. *All 1.0 marks and 2.0 marks in bloc" & _
            "ks 33-39 must be specifically substantiated in comments. Comments must be verifi" & _
            "able."
        '
        'tbCRecommendB
        '
        Me.tbCRecommendB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRecommendB.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRecommendB.Location = New System.Drawing.Point(735, 1072)
        Me.tbCRecommendB.MaxLength = 20
        Me.tbCRecommendB.Name = "tbCRecommendB"
        Me.tbCRecommendB.Size = New System.Drawing.Size(212, 26)
        Me.tbCRecommendB.TabIndex = 93
        '
        'tbCRecommendA
        '
        Me.tbCRecommendA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCRecommendA.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRecommendA.Location = New System.Drawing.Point(734, 1032)
        Me.tbCRecommendA.MaxLength = 20
        Me.tbCRecommendA.Name = "tbCRecommendA"
        Me.tbCRecommendA.Size = New System.Drawing.Size(212, 26)
        Me.tbCRecommendA.TabIndex = 91
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(5, 1387)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(179, 13)
        Me.Label111.TabIndex = 148
        Me.Label111.Text = "NAVPERS 1616/27 (REV 05-2025) "
        '
        'tbCRate
        '
        Me.tbCRate.BackColor = System.Drawing.SystemColors.Window
        Me.tbCRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCRate.Enabled = False
        Me.tbCRate.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCRate.Location = New System.Drawing.Point(567, 57)
        Me.tbCRate.MaxLength = 5
        Me.tbCRate.Name = "tbCRate"
        Me.tbCRate.ReadOnly = True
        Me.tbCRate.Size = New System.Drawing.Size(107, 19)
        Me.tbCRate.TabIndex = 6
        Me.tbCRate.TabStop = False
        '
        'tbCDesig2
        '
        Me.tbCDesig2.BackColor = System.Drawing.SystemColors.Window
        Me.tbCDesig2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCDesig2.Enabled = False
        Me.tbCDesig2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCDesig2.Location = New System.Drawing.Point(680, 57)
        Me.tbCDesig2.MaxLength = 12
        Me.tbCDesig2.Name = "tbCDesig2"
        Me.tbCDesig2.ReadOnly = True
        Me.tbCDesig2.Size = New System.Drawing.Size(131, 19)
        Me.tbCDesig2.TabIndex = 9
        Me.tbCDesig2.TabStop = False
        '
        'tbCFullName
        '
        Me.tbCFullName.BackColor = System.Drawing.SystemColors.Window
        Me.tbCFullName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCFullName.Enabled = False
        Me.tbCFullName.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCFullName.Location = New System.Drawing.Point(15, 57)
        Me.tbCFullName.MaxLength = 27
        Me.tbCFullName.Name = "tbCFullName"
        Me.tbCFullName.ReadOnly = True
        Me.tbCFullName.Size = New System.Drawing.Size(468, 19)
        Me.tbCFullName.TabIndex = 3
        Me.tbCFullName.TabStop = False
        '
        'tbCSocSecNm
        '
        Me.tbCSocSecNm.BackColor = System.Drawing.SystemColors.Window
        Me.tbCSocSecNm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCSocSecNm.CausesValidation = False
        Me.tbCSocSecNm.Enabled = False
        Me.tbCSocSecNm.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCSocSecNm.Location = New System.Drawing.Point(820, 57)
        Me.tbCSocSecNm.Mask = "000-00-0000"
        Me.tbCSocSecNm.Name = "tbCSocSecNm"
        Me.tbCSocSecNm.ReadOnly = True
        Me.tbCSocSecNm.Size = New System.Drawing.Size(124, 19)
        Me.tbCSocSecNm.TabIndex = 12
        Me.tbCSocSecNm.TabStop = False
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label383.Location = New System.Drawing.Point(817, 40)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(37, 14)
        Me.Label383.TabIndex = 11
        Me.Label383.Text = "4. SSN"
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label405.Location = New System.Drawing.Point(682, 40)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(74, 14)
        Me.Label405.TabIndex = 8
        Me.Label405.Text = "3. Designation"
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label406.Location = New System.Drawing.Point(574, 40)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(67, 14)
        Me.Label406.TabIndex = 5
        Me.Label406.Text = "2. Rate/Rank"
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label407.Location = New System.Drawing.Point(3, 40)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(151, 14)
        Me.Label407.TabIndex = 2
        Me.Label407.Text = "1. Name (Last, First MI Suffix)"
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label409.Location = New System.Drawing.Point(2, 7)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(329, 19)
        Me.Label409.TabIndex = 0
        Me.Label409.Text = "Evaluation && Counseling Record (E7-E9) (con't)"
        '
        'LineShape39
        '
        Me.LineShape39.BackColor = System.Drawing.Color.Black
        Me.LineShape39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape39.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape39.Location = New System.Drawing.Point(42, 561)
        Me.LineShape39.Name = "LineShape39"
        Me.LineShape39.Size = New System.Drawing.Size(918, 2)
        Me.LineShape39.TabIndex = 49
        '
        'LineShape79
        '
        Me.LineShape79.BackColor = System.Drawing.Color.Black
        Me.LineShape79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape79.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape79.Location = New System.Drawing.Point(958, 35)
        Me.LineShape79.Name = "LineShape79"
        Me.LineShape79.Size = New System.Drawing.Size(2, 1345)
        Me.LineShape79.TabIndex = 13
        '
        'LineShape75
        '
        Me.LineShape75.BackColor = System.Drawing.Color.Black
        Me.LineShape75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape75.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape75.Location = New System.Drawing.Point(1, 1104)
        Me.LineShape75.Name = "LineShape75"
        Me.LineShape75.Size = New System.Drawing.Size(960, 2)
        Me.LineShape75.TabIndex = 94
        '
        'LineShape74
        '
        Me.LineShape74.BackColor = System.Drawing.Color.Black
        Me.LineShape74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape74.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape74.Location = New System.Drawing.Point(1, 1380)
        Me.LineShape74.Name = "LineShape74"
        Me.LineShape74.Size = New System.Drawing.Size(960, 2)
        Me.LineShape74.TabIndex = 147
        '
        'LineShape73
        '
        Me.LineShape73.BackColor = System.Drawing.Color.Black
        Me.LineShape73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape73.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape73.Location = New System.Drawing.Point(1, 1288)
        Me.LineShape73.Name = "LineShape73"
        Me.LineShape73.Size = New System.Drawing.Size(652, 2)
        Me.LineShape73.TabIndex = 120
        '
        'LineShape67
        '
        Me.LineShape67.BackColor = System.Drawing.Color.Black
        Me.LineShape67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape67.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape67.Location = New System.Drawing.Point(42, 125)
        Me.LineShape67.Name = "LineShape67"
        Me.LineShape67.Size = New System.Drawing.Size(2, 654)
        Me.LineShape67.TabIndex = 34
        '
        'LineShape66
        '
        Me.LineShape66.BackColor = System.Drawing.Color.Black
        Me.LineShape66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape66.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape66.Location = New System.Drawing.Point(437, 1025)
        Me.LineShape66.Name = "LineShape66"
        Me.LineShape66.Size = New System.Drawing.Size(2, 79)
        Me.LineShape66.TabIndex = 84
        '
        'LineShape65
        '
        Me.LineShape65.BackColor = System.Drawing.Color.Black
        Me.LineShape65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape65.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape65.Location = New System.Drawing.Point(639, 982)
        Me.LineShape65.Name = "LineShape65"
        Me.LineShape65.Size = New System.Drawing.Size(2, 193)
        Me.LineShape65.TabIndex = 72
        '
        'LineShape62
        '
        Me.LineShape62.BackColor = System.Drawing.Color.Black
        Me.LineShape62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape62.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape62.Location = New System.Drawing.Point(321, 982)
        Me.LineShape62.Name = "LineShape62"
        Me.LineShape62.Size = New System.Drawing.Size(2, 122)
        Me.LineShape62.TabIndex = 70
        '
        'LineShape60
        '
        Me.LineShape60.BackColor = System.Drawing.Color.Black
        Me.LineShape60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape60.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape60.Location = New System.Drawing.Point(653, 1237)
        Me.LineShape60.Name = "LineShape60"
        Me.LineShape60.Size = New System.Drawing.Size(2, 143)
        Me.LineShape60.TabIndex = 119
        '
        'LineShape59
        '
        Me.LineShape59.BackColor = System.Drawing.Color.Black
        Me.LineShape59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape59.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape59.Location = New System.Drawing.Point(1, 1237)
        Me.LineShape59.Name = "LineShape59"
        Me.LineShape59.Size = New System.Drawing.Size(960, 2)
        Me.LineShape59.TabIndex = 116
        '
        'LineShape58
        '
        Me.LineShape58.BackColor = System.Drawing.Color.Black
        Me.LineShape58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape58.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape58.Location = New System.Drawing.Point(4, 1064)
        Me.LineShape58.Name = "LineShape58"
        Me.LineShape58.Size = New System.Drawing.Size(320, 2)
        Me.LineShape58.TabIndex = 77
        '
        'LineShape57
        '
        Me.LineShape57.BackColor = System.Drawing.Color.Black
        Me.LineShape57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape57.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape57.Location = New System.Drawing.Point(1, 1025)
        Me.LineShape57.Name = "LineShape57"
        Me.LineShape57.Size = New System.Drawing.Size(960, 2)
        Me.LineShape57.TabIndex = 74
        '
        'LineShape56
        '
        Me.LineShape56.BackColor = System.Drawing.Color.Black
        Me.LineShape56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape56.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape56.Location = New System.Drawing.Point(1, 982)
        Me.LineShape56.Name = "LineShape56"
        Me.LineShape56.Size = New System.Drawing.Size(960, 2)
        Me.LineShape56.TabIndex = 68
        '
        'LineShape51
        '
        Me.LineShape51.BackColor = System.Drawing.Color.Black
        Me.LineShape51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape51.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape51.Location = New System.Drawing.Point(0, 790)
        Me.LineShape51.Name = "LineShape51"
        Me.LineShape51.Size = New System.Drawing.Size(960, 2)
        Me.LineShape51.TabIndex = 63
        '
        'LineShape49
        '
        Me.LineShape49.BackColor = System.Drawing.Color.Black
        Me.LineShape49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape49.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape49.Location = New System.Drawing.Point(0, 343)
        Me.LineShape49.Name = "LineShape49"
        Me.LineShape49.Size = New System.Drawing.Size(960, 2)
        Me.LineShape49.TabIndex = 35
        '
        'LineShape48
        '
        Me.LineShape48.BackColor = System.Drawing.Color.Black
        Me.LineShape48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape48.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape48.Location = New System.Drawing.Point(0, 125)
        Me.LineShape48.Name = "LineShape48"
        Me.LineShape48.Size = New System.Drawing.Size(960, 2)
        Me.LineShape48.TabIndex = 20
        '
        'LineShape47
        '
        Me.LineShape47.BackColor = System.Drawing.Color.Black
        Me.LineShape47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape47.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape47.Location = New System.Drawing.Point(812, 35)
        Me.LineShape47.Name = "LineShape47"
        Me.LineShape47.Size = New System.Drawing.Size(2, 47)
        Me.LineShape47.TabIndex = 10
        '
        'LineShape46
        '
        Me.LineShape46.BackColor = System.Drawing.Color.Black
        Me.LineShape46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape46.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape46.Location = New System.Drawing.Point(675, 35)
        Me.LineShape46.Name = "LineShape46"
        Me.LineShape46.Size = New System.Drawing.Size(2, 47)
        Me.LineShape46.TabIndex = 7
        '
        'LineShape45
        '
        Me.LineShape45.BackColor = System.Drawing.Color.Black
        Me.LineShape45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape45.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape45.Location = New System.Drawing.Point(563, 35)
        Me.LineShape45.Name = "LineShape45"
        Me.LineShape45.Size = New System.Drawing.Size(2, 47)
        Me.LineShape45.TabIndex = 4
        '
        'LineShape43
        '
        Me.LineShape43.BackColor = System.Drawing.Color.Black
        Me.LineShape43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineShape43.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LineShape43.Location = New System.Drawing.Point(0, 35)
        Me.LineShape43.Name = "LineShape43"
        Me.LineShape43.Size = New System.Drawing.Size(960, 2)
        Me.LineShape43.TabIndex = 1
        '
        'tabCFront
        '
        Me.tabCFront.AutoScroll = True
        Me.tabCFront.BackColor = System.Drawing.Color.White
        Me.tabCFront.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tabCFront.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabCFront.Controls.Add(Me.tbCLastName)
        Me.tabCFront.Controls.Add(Me.lblCommentError12)
        Me.tabCFront.Controls.Add(Me.lblCommentError11)
        Me.tabCFront.Controls.Add(Me.lblCommentError9)
        Me.tabCFront.Controls.Add(Me.lblCommentError8)
        Me.tabCFront.Controls.Add(Me.lblCommentError6)
        Me.tabCFront.Controls.Add(Me.lblCommentError5)
        Me.tabCFront.Controls.Add(Me.lblCommentError3)
        Me.tabCFront.Controls.Add(Me.lblCommentError2)
        Me.tabCFront.Controls.Add(Me.tbCFirstName)
        Me.tabCFront.Controls.Add(Me.tbCCounselerLN)
        Me.tabCFront.Controls.Add(Me.tbCCounselerFI)
        Me.tabCFront.Controls.Add(Me.Label21)
        Me.tabCFront.Controls.Add(Me.tbCCounseler)
        Me.tabCFront.Controls.Add(Me.tbCCounselerMI)
        Me.tabCFront.Controls.Add(Me.tbCParent)
        Me.tabCFront.Controls.Add(Me.tbCMbrGrade)
        Me.tabCFront.Controls.Add(Me.coCRSGrade)
        Me.tabCFront.Controls.Add(Me.tbCReportingSenior)
        Me.tabCFront.Controls.Add(Me.Label4)
        Me.tabCFront.Controls.Add(Me.tbCSuffix)
        Me.tabCFront.Controls.Add(Me.tbCMI)
        Me.tabCFront.Controls.Add(Me.LineShape25)
        Me.tabCFront.Controls.Add(Me.LineShape32)
        Me.tabCFront.Controls.Add(Me.LineShape38)
        Me.tabCFront.Controls.Add(Me.cbCMis)
        Me.tabCFront.Controls.Add(Me.cbCProf)
        Me.tabCFront.Controls.Add(Me.LineShape40)
        Me.tabCFront.Controls.Add(Me.LineShape37)
        Me.tabCFront.Controls.Add(Me.cbCTac)
        Me.tabCFront.Controls.Add(Me.LineShape36)
        Me.tabCFront.Controls.Add(Me.cbCLead)
        Me.tabCFront.Controls.Add(Me.LineShape35)
        Me.tabCFront.Controls.Add(Me.LineShape31)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockNum1)
        Me.tabCFront.Controls.Add(Me.lblCommentError10)
        Me.tabCFront.Controls.Add(Me.lblCommentError7)
        Me.tabCFront.Controls.Add(Me.lblCommentError4)
        Me.tabCFront.Controls.Add(Me.lblCommentError1)
        Me.tabCFront.Controls.Add(Me.coCMISTraitGd)
        Me.tabCFront.Controls.Add(Me.coCPROFTraitGd)
        Me.tabCFront.Controls.Add(Me.coCTACTraitGd)
        Me.tabCFront.Controls.Add(Me.TextBox1)
        Me.tabCFront.Controls.Add(Me.tbCMisTraitDn)
        Me.tabCFront.Controls.Add(Me.tbCProfTraitDn)
        Me.tabCFront.Controls.Add(Me.tbCTacTraitDn)
        Me.tabCFront.Controls.Add(Me.tbCLeadTraitDn)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockDn4)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockTitle4)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockNum4)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockDn3)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockTitle3)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockNum3)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockDn2)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockTitle2)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockNum2)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockDn1)
        Me.tabCFront.Controls.Add(Me.tbCTraitBlockTitle1)
        Me.tabCFront.Controls.Add(Me.Label13)
        Me.tabCFront.Controls.Add(Me.cbCMISDN3)
        Me.tabCFront.Controls.Add(Me.cbCMISDN2)
        Me.tabCFront.Controls.Add(Me.cbCMISDN1)
        Me.tabCFront.Controls.Add(Me.cbCPROFDN3)
        Me.tabCFront.Controls.Add(Me.cbCPROFDN2)
        Me.tabCFront.Controls.Add(Me.cbCPROFDN1)
        Me.tabCFront.Controls.Add(Me.cbCTACDN3)
        Me.tabCFront.Controls.Add(Me.cbCTACDN2)
        Me.tabCFront.Controls.Add(Me.cbCTACDN1)
        Me.tabCFront.Controls.Add(Me.cbCLEADDN3)
        Me.tabCFront.Controls.Add(Me.cbCLEADDN2)
        Me.tabCFront.Controls.Add(Me.cbCLEADDN1)
        Me.tabCFront.Controls.Add(Me.coCLEADTraitGd)
        Me.tabCFront.Controls.Add(Me.Label9)
        Me.tabCFront.Controls.Add(Me.tbCRSMI)
        Me.tabCFront.Controls.Add(Me.tbCRSFI)
    End Sub
End Class
