Partial Class Form6950
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSystemTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6950))
        Me.RESET_NBox.BackColor = System.Drawing.Color.Transparent
        Me.RESET_NBox.Name = "RESET_NBox"
        '
        'RESET_NBox
        '
        Me.ToolTipCP.SetToolTip(Me.RESET_NBox, resources.GetString("RESET_NBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.RESET_NBox, resources.GetString("RESET_NBox.ToolTip1"))
        Me.RESET_NBox.UseVisualStyleBackColor = False
        '
        'RESET_RBox
        '
        resources.ApplyResources(Me.RESET_RBox, "RESET_RBox")
        Me.RESET_RBox.BackColor = System.Drawing.Color.Transparent
        Me.RESET_RBox.Name = "RESET_RBox"
        '
        'RESET_RBox
        '
        Me.ToolTipCP.SetToolTip(Me.RESET_RBox, resources.GetString("RESET_RBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.RESET_RBox, resources.GetString("RESET_RBox.ToolTip1"))
        Me.RESET_RBox.UseVisualStyleBackColor = False
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.White
        Me.GroupBox26.Controls.Add(Me.PD_OUT4Box)
        Me.GroupBox26.Controls.Add(Me.CMSINVBox)
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'PD_OUT4Box
        '
        resources.ApplyResources(Me.PD_OUT4Box, "PD_OUT4Box")
        Me.PD_OUT4Box.BackColor = System.Drawing.Color.Transparent
        Me.PD_OUT4Box.Name = "PD_OUT4Box"
        '
        'PD_OUT4Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_OUT4Box, resources.GetString("PD_OUT4Box.ToolTip"))
        Me.PD_OUT4Box.UseVisualStyleBackColor = False
        '
        'CMSINVBox
        '
        resources.ApplyResources(Me.CMSINVBox, "CMSINVBox")
        Me.CMSINVBox.BackColor = System.Drawing.Color.Transparent
        Me.CMSINVBox.Name = "CMSINVBox"
        '
        'CMSINVBox
        '
        Me.ToolTip1.SetToolTip(Me.CMSINVBox, resources.GetString("CMSINVBox.ToolTip"))
        Me.CMSINVBox.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'PD_DIV4Box
        '
        Me.PD_DIV4Box.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PD_DIV4Box, "PD_DIV4Box")
        Me.PD_DIV4Box.Name = "PD_DIV4Box"
        '
        'PD_DIV4Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_DIV4Box, resources.GetString("PD_DIV4Box.ToolTip"))
        Me.PD_DIV4Box.UseVisualStyleBackColor = False
        '
        'PD_DIV3Box
        '
        Me.PD_DIV3Box.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PD_DIV3Box, "PD_DIV3Box")
        Me.PD_DIV3Box.Name = "PD_DIV3Box"
        '
        'PD_DIV3Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_DIV3Box, resources.GetString("PD_DIV3Box.ToolTip"))
        Me.PD_DIV3Box.UseVisualStyleBackColor = False
        '
        'PD_DIV2Box
        '
        Me.PD_DIV2Box.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PD_DIV2Box, "PD_DIV2Box")
        Me.PD_DIV2Box.Name = "PD_DIV2Box"
        '
        'PD_DIV2Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_DIV2Box, resources.GetString("PD_DIV2Box.ToolTip"))
        Me.PD_DIV2Box.UseVisualStyleBackColor = False
        '
        'PD_DIV1Box
        '
        Me.PD_DIV1Box.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PD_DIV1Box, "PD_DIV1Box")
        Me.PD_DIV1Box.Name = "PD_DIV1Box"
        '
        'PD_DIV1Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_DIV1Box, resources.GetString("PD_DIV1Box.ToolTip"))
        Me.PD_DIV1Box.UseVisualStyleBackColor = False
        '
        'PD_DIV0Box
        '
        Me.PD_DIV0Box.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PD_DIV0Box, "PD_DIV0Box")
        Me.PD_DIV0Box.Name = "PD_DIV0Box"
        '
        'PD_DIV0Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_DIV0Box, resources.GetString("PD_DIV0Box.ToolTip"))
        Me.PD_DIV0Box.UseVisualStyleBackColor = False
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'RTextBox
        '
        resources.ApplyResources(Me.RTextBox, "RTextBox")
        Me.RTextBox.Name = "RTextBox"
        '
        'RTextBox
        '
        Me.ToolTip1.SetToolTip(Me.RTextBox, resources.GetString("RTextBox.ToolTip"))
        '
        'FpfdTextBox
        '
        Me.FpfdTextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.FpfdTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpfdTextBox, "FpfdTextBox")
        Me.FpfdTextBox.Name = "FpfdTextBox"
        Me.FpfdTextBox.ReadOnly = True
        Me.FpfdTextBox.TabStop = False
        '
        'FpfdTextBox
        '
        Me.ToolTip1.SetToolTip(Me.FpfdTextBox, resources.GetString("FpfdTextBox.ToolTip"))
        '
        'M4Box
        '
        resources.ApplyResources(Me.M4Box, "M4Box")
        Me.M4Box.Name = "M4Box"
        '
        'M4Box
        '
        Me.ToolTip1.SetToolTip(Me.M4Box, resources.GetString("M4Box.ToolTip"))
        '
        'M3Box
        '
        resources.ApplyResources(Me.M3Box, "M3Box")
        Me.M3Box.Name = "M3Box"
        '
        'M3Box
        '
        Me.ToolTip1.SetToolTip(Me.M3Box, resources.GetString("M3Box.ToolTip"))
        '
        'M2Box
        '
        resources.ApplyResources(Me.M2Box, "M2Box")
        Me.M2Box.Name = "M2Box"
        '
        'M2Box
        '
        Me.ToolTip1.SetToolTip(Me.M2Box, resources.GetString("M2Box.ToolTip"))
        '
        'M1Box
        '
        resources.ApplyResources(Me.M1Box, "M1Box")
        Me.M1Box.Name = "M1Box"
        '
        'M1Box
        '
        Me.ToolTip1.SetToolTip(Me.M1Box, resources.GetString("M1Box.ToolTip"))
        '
        'M0Box
        '
        resources.ApplyResources(Me.M0Box, "M0Box")
        Me.M0Box.Name = "M0Box"
        '
        'M0Box
        '
        Me.ToolTip1.SetToolTip(Me.M0Box, resources.GetString("M0Box.ToolTip"))
        '
        'DEL4Box
        '
        resources.ApplyResources(Me.DEL4Box, "DEL4Box")
        Me.DEL4Box.Name = "DEL4Box"
        '
        'DEL4Box
        '
        Me.ToolTip1.SetToolTip(Me.DEL4Box, resources.GetString("DEL4Box.ToolTip"))
        '
        'DEL3Box
        '
        resources.ApplyResources(Me.DEL3Box, "DEL3Box")
        Me.DEL3Box.Name = "DEL3Box"
        '
        'DEL3Box
        '
        Me.ToolTip1.SetToolTip(Me.DEL3Box, resources.GetString("DEL3Box.ToolTip"))
        '
        'DEL2Box
        '
        resources.ApplyResources(Me.DEL2Box, "DEL2Box")
        Me.DEL2Box.Name = "DEL2Box"
        '
        'DEL2Box
        '
        Me.ToolTip1.SetToolTip(Me.DEL2Box, resources.GetString("DEL2Box.ToolTip"))
        '
        'DEL1Box
        '
        resources.ApplyResources(Me.DEL1Box, "DEL1Box")
        Me.DEL1Box.Name = "DEL1Box"
        '
        'DEL1Box
        '
        Me.ToolTip1.SetToolTip(Me.DEL1Box, resources.GetString("DEL1Box.ToolTip"))
        '
        'DEL0Box
        '
        resources.ApplyResources(Me.DEL0Box, "DEL0Box")
        Me.DEL0Box.Name = "DEL0Box"
        '
        'DEL0Box
        '
        Me.ToolTip1.SetToolTip(Me.DEL0Box, resources.GetString("DEL0Box.ToolTip"))
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label11
        '
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'FvcoLabel
        '
        Me.FvcoLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FvcoLabel, "FvcoLabel")
        Me.FvcoLabel.Name = "FvcoLabel"
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox27.Controls.Add(Me.LVCMSBox)
        Me.GroupBox27.Controls.Add(Me.Label94)
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'LVCMSBox
        '
        Me.LVCMSBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LVCMSBox, "LVCMSBox")
        Me.LVCMSBox.FormattingEnabled = True
        Me.LVCMSBox.Items.AddRange(New Object() {resources.GetString("LVCMSBox.Items"), resources.GetString("LVCMSBox.Items1")})
        Me.LVCMSBox.Name = "LVCMSBox"
        '
        'LVCMSBox
        '
        Me.ToolTip1.SetToolTip(Me.LVCMSBox, resources.GetString("LVCMSBox.ToolTip"))
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.Color.White
        Me.GroupBox24.Controls.Add(Me.PD_OUT3Box)
        Me.GroupBox24.Controls.Add(Me.IBIAS3Box)
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'PD_OUT3Box
        '
        resources.ApplyResources(Me.PD_OUT3Box, "PD_OUT3Box")
        Me.PD_OUT3Box.BackColor = System.Drawing.Color.Transparent
        Me.PD_OUT3Box.Name = "PD_OUT3Box"
        '
        'PD_OUT3Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_OUT3Box, resources.GetString("PD_OUT3Box.ToolTip"))
        Me.PD_OUT3Box.UseVisualStyleBackColor = False
        '
        'IBIAS3Box
        '
        resources.ApplyResources(Me.IBIAS3Box, "IBIAS3Box")
        Me.IBIAS3Box.BackColor = System.Drawing.Color.Transparent
        Me.IBIAS3Box.Name = "IBIAS3Box"
        '
        'IBIAS3Box
        '
        Me.ToolTip1.SetToolTip(Me.IBIAS3Box, resources.GetString("IBIAS3Box.ToolTip"))
        Me.IBIAS3Box.UseVisualStyleBackColor = False
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.White
        Me.GroupBox22.Controls.Add(Me.PD_OUT2Box)
        Me.GroupBox22.Controls.Add(Me.IBIAS2Box)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'PD_OUT2Box
        '
        resources.ApplyResources(Me.PD_OUT2Box, "PD_OUT2Box")
        Me.PD_OUT2Box.BackColor = System.Drawing.Color.Transparent
        Me.PD_OUT2Box.Name = "PD_OUT2Box"
        '
        'PD_OUT2Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_OUT2Box, resources.GetString("PD_OUT2Box.ToolTip"))
        Me.PD_OUT2Box.UseVisualStyleBackColor = False
        '
        'IBIAS2Box
        '
        resources.ApplyResources(Me.IBIAS2Box, "IBIAS2Box")
        Me.IBIAS2Box.BackColor = System.Drawing.Color.Transparent
        Me.IBIAS2Box.Name = "IBIAS2Box"
        '
        'IBIAS2Box
        '
        Me.ToolTip1.SetToolTip(Me.IBIAS2Box, resources.GetString("IBIAS2Box.ToolTip"))
        Me.IBIAS2Box.UseVisualStyleBackColor = False
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.White
        Me.GroupBox20.Controls.Add(Me.PD_OUT1Box)
        Me.GroupBox20.Controls.Add(Me.IBIAS1Box)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'PD_OUT1Box
        '
        resources.ApplyResources(Me.PD_OUT1Box, "PD_OUT1Box")
        Me.PD_OUT1Box.BackColor = System.Drawing.Color.Transparent
        Me.PD_OUT1Box.Name = "PD_OUT1Box"
        '
        'PD_OUT1Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_OUT1Box, resources.GetString("PD_OUT1Box.ToolTip"))
        Me.PD_OUT1Box.UseVisualStyleBackColor = False
        '
        'IBIAS1Box
        '
        resources.ApplyResources(Me.IBIAS1Box, "IBIAS1Box")
        Me.IBIAS1Box.BackColor = System.Drawing.Color.Transparent
        Me.IBIAS1Box.Name = "IBIAS1Box"
        '
        'IBIAS1Box
        '
        Me.ToolTip1.SetToolTip(Me.IBIAS1Box, resources.GetString("IBIAS1Box.ToolTip"))
        Me.IBIAS1Box.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.White
        Me.GroupBox25.Controls.Add(Me.RDIVOUTBox)
        Me.GroupBox25.Controls.Add(Me.SLVIN4Box)
        Me.GroupBox25.Controls.Add(Me.SYNC_EN4Box)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'RDIVOUTBox
        '
        resources.ApplyResources(Me.RDIVOUTBox, "RDIVOUTBox")
        Me.RDIVOUTBox.BackColor = System.Drawing.Color.Transparent
        Me.RDIVOUTBox.Name = "RDIVOUTBox"
        '
        'RDIVOUTBox
        '
        Me.ToolTip1.SetToolTip(Me.RDIVOUTBox, resources.GetString("RDIVOUTBox.ToolTip"))
        Me.RDIVOUTBox.UseVisualStyleBackColor = False
        '
        'SLVIN4Box
        '
        resources.ApplyResources(Me.SLVIN4Box, "SLVIN4Box")
        Me.SLVIN4Box.BackColor = System.Drawing.Color.Transparent
        Me.SLVIN4Box.Name = "SLVIN4Box"
        '
        'SLVIN4Box
        '
        Me.ToolTip1.SetToolTip(Me.SLVIN4Box, resources.GetString("SLVIN4Box.ToolTip"))
        Me.SLVIN4Box.UseVisualStyleBackColor = False
        '
        'SYNC_EN4Box
        '
        resources.ApplyResources(Me.SYNC_EN4Box, "SYNC_EN4Box")
        Me.SYNC_EN4Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNC_EN4Box.Name = "SYNC_EN4Box"
        '
        'SYNC_EN4Box
        '
        Me.ToolTip1.SetToolTip(Me.SYNC_EN4Box, resources.GetString("SYNC_EN4Box.ToolTip"))
        Me.SYNC_EN4Box.UseVisualStyleBackColor = False
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.White
        Me.GroupBox14.Controls.Add(Me.PD_OUT0Box)
        Me.GroupBox14.Controls.Add(Me.IBIAS0Box)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'PD_OUT0Box
        '
        resources.ApplyResources(Me.PD_OUT0Box, "PD_OUT0Box")
        Me.PD_OUT0Box.BackColor = System.Drawing.Color.Transparent
        Me.PD_OUT0Box.Name = "PD_OUT0Box"
        '
        'PD_OUT0Box
        '
        Me.ToolTip1.SetToolTip(Me.PD_OUT0Box, resources.GetString("PD_OUT0Box.ToolTip"))
        Me.PD_OUT0Box.UseVisualStyleBackColor = False
        '
        'IBIAS0Box
        '
        resources.ApplyResources(Me.IBIAS0Box, "IBIAS0Box")
        Me.IBIAS0Box.BackColor = System.Drawing.Color.Transparent
        Me.IBIAS0Box.Name = "IBIAS0Box"
        '
        'IBIAS0Box
        '
        Me.ToolTip1.SetToolTip(Me.IBIAS0Box, resources.GetString("IBIAS0Box.ToolTip"))
        Me.IBIAS0Box.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.White
        Me.GroupBox23.Controls.Add(Me.SLVIN3Box)
        Me.GroupBox23.Controls.Add(Me.SYNC_EN3Box)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'SLVIN3Box
        '
        resources.ApplyResources(Me.SLVIN3Box, "SLVIN3Box")
        Me.SLVIN3Box.BackColor = System.Drawing.Color.Transparent
        Me.SLVIN3Box.Name = "SLVIN3Box"
        '
        'SLVIN3Box
        '
        Me.ToolTip1.SetToolTip(Me.SLVIN3Box, resources.GetString("SLVIN3Box.ToolTip"))
        Me.SLVIN3Box.UseVisualStyleBackColor = False
        '
        'SYNC_EN3Box
        '
        resources.ApplyResources(Me.SYNC_EN3Box, "SYNC_EN3Box")
        Me.SYNC_EN3Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNC_EN3Box.Name = "SYNC_EN3Box"
        '
        'SYNC_EN3Box
        '
        Me.ToolTip1.SetToolTip(Me.SYNC_EN3Box, resources.GetString("SYNC_EN3Box.ToolTip"))
        Me.SYNC_EN3Box.UseVisualStyleBackColor = False
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.White
        Me.GroupBox21.Controls.Add(Me.SLVIN2Box)
        Me.GroupBox21.Controls.Add(Me.SYNC_EN2Box)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'SLVIN2Box
        '
        resources.ApplyResources(Me.SLVIN2Box, "SLVIN2Box")
        Me.SLVIN2Box.BackColor = System.Drawing.Color.Transparent
        Me.SLVIN2Box.Name = "SLVIN2Box"
        '
        'SLVIN2Box
        '
        Me.ToolTip1.SetToolTip(Me.SLVIN2Box, resources.GetString("SLVIN2Box.ToolTip"))
        Me.SLVIN2Box.UseVisualStyleBackColor = False
        '
        'SYNC_EN2Box
        '
        resources.ApplyResources(Me.SYNC_EN2Box, "SYNC_EN2Box")
        Me.SYNC_EN2Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNC_EN2Box.Name = "SYNC_EN2Box"
        '
        'SYNC_EN2Box
        '
        Me.ToolTip1.SetToolTip(Me.SYNC_EN2Box, resources.GetString("SYNC_EN2Box.ToolTip"))
        Me.SYNC_EN2Box.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Controls.Add(Me.SLVIN1Box)
        Me.GroupBox11.Controls.Add(Me.SYNC_EN1Box)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'SLVIN1Box
        '
        resources.ApplyResources(Me.SLVIN1Box, "SLVIN1Box")
        Me.SLVIN1Box.BackColor = System.Drawing.Color.Transparent
        Me.SLVIN1Box.Name = "SLVIN1Box"
        '
        'SLVIN1Box
        '
        Me.ToolTip1.SetToolTip(Me.SLVIN1Box, resources.GetString("SLVIN1Box.ToolTip"))
        Me.SLVIN1Box.UseVisualStyleBackColor = False
        '
        'SYNC_EN1Box
        '
        resources.ApplyResources(Me.SYNC_EN1Box, "SYNC_EN1Box")
        Me.SYNC_EN1Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNC_EN1Box.Name = "SYNC_EN1Box"
        '
        'SYNC_EN1Box
        '
        Me.ToolTip1.SetToolTip(Me.SYNC_EN1Box, resources.GetString("SYNC_EN1Box.ToolTip"))
        Me.SYNC_EN1Box.UseVisualStyleBackColor = False
        '
        'ALCGroupBox
        '
        Me.ALCGroupBox.BackColor = System.Drawing.Color.White
        Me.ALCGroupBox.Controls.Add(Me.SLVIN0Box)
        Me.ALCGroupBox.Controls.Add(Me.SYNC_EN0Box)
        resources.ApplyResources(Me.ALCGroupBox, "ALCGroupBox")
        Me.ALCGroupBox.Name = "ALCGroupBox"
        Me.ALCGroupBox.TabStop = False
        '
        'ALCGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.ALCGroupBox, resources.GetString("ALCGroupBox.ToolTip"))
        '
        'SLVIN0Box
        '
        resources.ApplyResources(Me.SLVIN0Box, "SLVIN0Box")
        Me.SLVIN0Box.BackColor = System.Drawing.Color.Transparent
        Me.SLVIN0Box.Name = "SLVIN0Box"
        '
        'SLVIN0Box
        '
        Me.ToolTip1.SetToolTip(Me.SLVIN0Box, resources.GetString("SLVIN0Box.ToolTip"))
        Me.SLVIN0Box.UseVisualStyleBackColor = False
        '
        'SYNC_EN0Box
        '
        resources.ApplyResources(Me.SYNC_EN0Box, "SYNC_EN0Box")
        Me.SYNC_EN0Box.BackColor = System.Drawing.Color.Transparent
        Me.SYNC_EN0Box.Name = "SYNC_EN0Box"
        '
        'SYNC_EN0Box
        '
        Me.ToolTip1.SetToolTip(Me.SYNC_EN0Box, resources.GetString("SYNC_EN0Box.ToolTip"))
        Me.SYNC_EN0Box.UseVisualStyleBackColor = False
        '
        'FpfdLabel
        '
        Me.FpfdLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FpfdLabel, "FpfdLabel")
        Me.FpfdLabel.Name = "FpfdLabel"
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Stat2Box
        '
        resources.ApplyResources(Me.Stat2Box, "Stat2Box")
        Me.Stat2Box.Name = "Stat2Box"
        Me.Stat2Box.TabStop = False
        '
        'Stat1Box
        '
        resources.ApplyResources(Me.Stat1Box, "Stat1Box")
        Me.Stat1Box.Name = "Stat1Box"
        Me.Stat1Box.TabStop = False
        '
        'Stat1Box
        '
        Me.ToolTip1.SetToolTip(Me.Stat1Box, resources.GetString("Stat1Box.ToolTip"))
        '
        'RefreshStatButton
        '
        Me.RefreshStatButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RefreshStatButton, "RefreshStatButton")
        Me.RefreshStatButton.Image = My.Resources.Resources.status_chip
        Me.RefreshStatButton.Name = "RefreshStatButton"
        '
        'RefreshStatButton
        '
        Me.ToolTip1.SetToolTip(Me.RefreshStatButton, resources.GetString("RefreshStatButton.ToolTip"))
        Me.RefreshStatButton.UseVisualStyleBackColor = False
        '
        'WrAllSysButton
        '
        Me.WrAllSysButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.WrAllSysButton, "WrAllSysButton")
        Me.WrAllSysButton.Image = My.Resources.Resources.write_chip
        Me.WrAllSysButton.Name = "WrAllSysButton"
        '
        'WrAllSysButton
        '
        Me.ToolTip1.SetToolTip(Me.WrAllSysButton, resources.GetString("WrAllSysButton.ToolTip"))
        Me.WrAllSysButton.UseVisualStyleBackColor = False
        '
        'RdAllSysButton
        '
        Me.RdAllSysButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RdAllSysButton, "RdAllSysButton")
        Me.RdAllSysButton.Image = My.Resources.Resources.read_chip
        Me.RdAllSysButton.Name = "RdAllSysButton"
        '
        'RdAllSysButton
        '
        Me.ToolTip1.SetToolTip(Me.RdAllSysButton, resources.GetString("RdAllSysButton.ToolTip"))
        Me.RdAllSysButton.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.White
        Me.GroupBox13.Controls.Add(Me.SyncMDBox)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'SyncMDBox
        '
        Me.SyncMDBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.SyncMDBox, "SyncMDBox")
        Me.SyncMDBox.FormattingEnabled = True
        Me.SyncMDBox.Items.AddRange(New Object() {resources.GetString("SyncMDBox.Items"), resources.GetString("SyncMDBox.Items1"), resources.GetString("SyncMDBox.Items2"), resources.GetString("SyncMDBox.Items3")})
        Me.SyncMDBox.Name = "SyncMDBox"
        '
        'SyncMDBox
        '
        Me.ToolTip1.SetToolTip(Me.SyncMDBox, resources.GetString("SyncMDBox.ToolTip"))
        '
        'LockDetGroupBox
        '
        Me.LockDetGroupBox.BackColor = System.Drawing.Color.White
        Me.LockDetGroupBox.Controls.Add(Me.Label6)
        Me.LockDetGroupBox.Controls.Add(Me.Label5)
        Me.LockDetGroupBox.Controls.Add(Me.LKENBox)
        Me.LockDetGroupBox.Controls.Add(Me.LKCTBox)
        Me.LockDetGroupBox.Controls.Add(Me.LKWINBox)
        resources.ApplyResources(Me.LockDetGroupBox, "LockDetGroupBox")
        Me.LockDetGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.LockDetGroupBox.Name = "LockDetGroupBox"
        Me.LockDetGroupBox.TabStop = False
        '
        'LockDetGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.LockDetGroupBox, resources.GetString("LockDetGroupBox.ToolTip"))
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'LKENBox
        '
        resources.ApplyResources(Me.LKENBox, "LKENBox")
        Me.LKENBox.BackColor = System.Drawing.Color.Transparent
        Me.LKENBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LKENBox.Name = "LKENBox"
        '
        'LKENBox
        '
        Me.ToolTip1.SetToolTip(Me.LKENBox, resources.GetString("LKENBox.ToolTip"))
        Me.LKENBox.UseVisualStyleBackColor = False
        '
        'LKCTBox
        '
        Me.LKCTBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKCTBox, "LKCTBox")
        Me.LKCTBox.FormattingEnabled = True
        Me.LKCTBox.Items.AddRange(New Object() {resources.GetString("LKCTBox.Items"), resources.GetString("LKCTBox.Items1"), resources.GetString("LKCTBox.Items2"), resources.GetString("LKCTBox.Items3")})
        Me.LKCTBox.Name = "LKCTBox"
        '
        'LKCTBox
        '
        Me.ToolTip1.SetToolTip(Me.LKCTBox, resources.GetString("LKCTBox.ToolTip"))
        '
        'LKWINBox
        '
        Me.LKWINBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKWINBox, "LKWINBox")
        Me.LKWINBox.FormattingEnabled = True
        Me.LKWINBox.Items.AddRange(New Object() {resources.GetString("LKWINBox.Items"), resources.GetString("LKWINBox.Items1"), resources.GetString("LKWINBox.Items2"), resources.GetString("LKWINBox.Items3")})
        Me.LKWINBox.Name = "LKWINBox"
        '
        'LKWINBox
        '
        Me.ToolTip1.SetToolTip(Me.LKWINBox, resources.GetString("LKWINBox.ToolTip"))
        '
        'CPFuncsGroupBox
        '
        Me.CPFuncsGroupBox.BackColor = System.Drawing.Color.White
        Me.CPFuncsGroupBox.Controls.Add(Me.CPUPBox)
        Me.CPFuncsGroupBox.Controls.Add(Me.CPDNBox)
        resources.ApplyResources(Me.CPFuncsGroupBox, "CPFuncsGroupBox")
        Me.CPFuncsGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.CPFuncsGroupBox.Name = "CPFuncsGroupBox"
        Me.CPFuncsGroupBox.TabStop = False
        '
        'CPFuncsGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.CPFuncsGroupBox, resources.GetString("CPFuncsGroupBox.ToolTip"))
        '
        'CPUPBox
        '
        resources.ApplyResources(Me.CPUPBox, "CPUPBox")
        Me.CPUPBox.BackColor = System.Drawing.Color.Transparent
        Me.CPUPBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPUPBox.Name = "CPUPBox"
        '
        'CPUPBox
        '
        Me.ToolTipCP.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip1"))
        Me.CPUPBox.UseVisualStyleBackColor = False
        '
        'CPDNBox
        '
        resources.ApplyResources(Me.CPDNBox, "CPDNBox")
        Me.CPDNBox.BackColor = System.Drawing.Color.Transparent
        Me.CPDNBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPDNBox.Name = "CPDNBox"
        '
        'CPDNBox
        '
        Me.ToolTipCP.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip1"))
        Me.CPDNBox.UseVisualStyleBackColor = False
        '
        'CPGroupBox
        '
        Me.CPGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.CPGroupBox.Controls.Add(Me.Label7)
        Me.CPGroupBox.Controls.Add(Me.CPMIDBox)
        Me.CPGroupBox.Controls.Add(Me.CPCLOBox)
        Me.CPGroupBox.Controls.Add(Me.CPCHIBox)
        Me.CPGroupBox.Controls.Add(Me.CPBox)
        resources.ApplyResources(Me.CPGroupBox, "CPGroupBox")
        Me.CPGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.CPGroupBox.Name = "CPGroupBox"
        Me.CPGroupBox.TabStop = False
        '
        'CPGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.CPGroupBox, resources.GetString("CPGroupBox.ToolTip"))
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'CPMIDBox
        '
        resources.ApplyResources(Me.CPMIDBox, "CPMIDBox")
        Me.CPMIDBox.BackColor = System.Drawing.Color.Transparent
        Me.CPMIDBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPMIDBox.Name = "CPMIDBox"
        '
        'CPMIDBox
        '
        Me.ToolTipCP.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip1"))
        Me.CPMIDBox.UseVisualStyleBackColor = False
        '
        'CPCLOBox
        '
        resources.ApplyResources(Me.CPCLOBox, "CPCLOBox")
        Me.CPCLOBox.BackColor = System.Drawing.Color.Transparent
        Me.CPCLOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPCLOBox.Name = "CPCLOBox"
        '
        'CPCLOBox
        '
        Me.ToolTip1.SetToolTip(Me.CPCLOBox, resources.GetString("CPCLOBox.ToolTip"))
        Me.CPCLOBox.UseVisualStyleBackColor = False
        '
        'CPCHIBox
        '
        resources.ApplyResources(Me.CPCHIBox, "CPCHIBox")
        Me.CPCHIBox.BackColor = System.Drawing.Color.Transparent
        Me.CPCHIBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPCHIBox.Name = "CPCHIBox"
        '
        'CPCHIBox
        '
        Me.ToolTip1.SetToolTip(Me.CPCHIBox, resources.GetString("CPCHIBox.ToolTip"))
        Me.CPCHIBox.UseVisualStyleBackColor = False
        '
        'CPBox
        '
        Me.CPBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CPBox, "CPBox")
        Me.CPBox.FormattingEnabled = True
        Me.CPBox.Items.AddRange(New Object() {resources.GetString("CPBox.Items"), resources.GetString("CPBox.Items1"), resources.GetString("CPBox.Items2"), resources.GetString("CPBox.Items3"), resources.GetString("CPBox.Items4"), resources.GetString("CPBox.Items5"), resources.GetString("CPBox.Items6"), resources.GetString("CPBox.Items7"), resources.GetString("CPBox.Items8"), resources.GetString("CPBox.Items9"), resources.GetString("CPBox.Items10"), resources.GetString("CPBox.Items11")})
        Me.CPBox.Name = "CPBox"
        '
        'CPBox
        '
        Me.ToolTip1.SetToolTip(Me.CPBox, resources.GetString("CPBox.ToolTip"))
        '
        'PowerGroupBox
        '
        Me.PowerGroupBox.BackColor = System.Drawing.Color.White
        Me.PowerGroupBox.Controls.Add(Me.RES6950Box)
        Me.PowerGroupBox.Controls.Add(Me.PDVCOACBox)
        Me.PowerGroupBox.Controls.Add(Me.PDREFACBox)
        Me.PowerGroupBox.Controls.Add(Me.PDPLLBox)
        Me.PowerGroupBox.Controls.Add(Me.PDALLBox)
        resources.ApplyResources(Me.PowerGroupBox, "PowerGroupBox")
        Me.PowerGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.PowerGroupBox.Name = "PowerGroupBox"
        Me.PowerGroupBox.TabStop = False
        '
        'PowerGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip1"))
        '
        'RES6950Box
        '
        resources.ApplyResources(Me.RES6950Box, "RES6950Box")
        Me.RES6950Box.BackColor = System.Drawing.Color.Transparent
        Me.RES6950Box.ForeColor = System.Drawing.Color.Red
        Me.RES6950Box.Name = "RES6950Box"
        '
        'RES6950Box
        '
        Me.ToolTip1.SetToolTip(Me.RES6950Box, resources.GetString("RES6950Box.ToolTip"))
        Me.RES6950Box.UseVisualStyleBackColor = False
        '
        'PDVCOACBox
        '
        resources.ApplyResources(Me.PDVCOACBox, "PDVCOACBox")
        Me.PDVCOACBox.BackColor = System.Drawing.Color.Transparent
        Me.PDVCOACBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDVCOACBox.Name = "PDVCOACBox"
        '
        'PDVCOACBox
        '
        Me.ToolTip1.SetToolTip(Me.PDVCOACBox, resources.GetString("PDVCOACBox.ToolTip"))
        Me.PDVCOACBox.UseVisualStyleBackColor = False
        '
        'PDREFACBox
        '
        resources.ApplyResources(Me.PDREFACBox, "PDREFACBox")
        Me.PDREFACBox.BackColor = System.Drawing.Color.Transparent
        Me.PDREFACBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDREFACBox.Name = "PDREFACBox"
        '
        'PDREFACBox
        '
        Me.ToolTip1.SetToolTip(Me.PDREFACBox, resources.GetString("PDREFACBox.ToolTip"))
        Me.PDREFACBox.UseVisualStyleBackColor = False
        '
        'PDPLLBox
        '
        resources.ApplyResources(Me.PDPLLBox, "PDPLLBox")
        Me.PDPLLBox.BackColor = System.Drawing.Color.Transparent
        Me.PDPLLBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDPLLBox.Name = "PDPLLBox"
        '
        'PDPLLBox
        '
        Me.ToolTipCP.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip1"))
        Me.PDPLLBox.UseVisualStyleBackColor = False
        '
        'PDALLBox
        '
        resources.ApplyResources(Me.PDALLBox, "PDALLBox")
        Me.PDALLBox.BackColor = System.Drawing.Color.Transparent
        Me.PDALLBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDALLBox.Name = "PDALLBox"
        '
        'PDALLBox
        '
        Me.ToolTipCP.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip1"))
        Me.PDALLBox.UseVisualStyleBackColor = False
        '
        'StatusGroupBox
        '
        Me.StatusGroupBox.BackColor = System.Drawing.Color.White
        Me.StatusGroupBox.Controls.Add(Me.x3Box)
        Me.StatusGroupBox.Controls.Add(Me.Label91)
        Me.StatusGroupBox.Controls.Add(Me.INV_STBox)
        Me.StatusGroupBox.Controls.Add(Me.NO_VCOBox)
        Me.StatusGroupBox.Controls.Add(Me.whichStatBox)
        Me.StatusGroupBox.Controls.Add(Me.x4Box)
        Me.StatusGroupBox.Controls.Add(Me.NO_REFBox)
        Me.StatusGroupBox.Controls.Add(Me.x0Box)
        Me.StatusGroupBox.Controls.Add(Me.TLOBox)
        Me.StatusGroupBox.Controls.Add(Me.x1Box)
        Me.StatusGroupBox.Controls.Add(Me.THIBox)
        Me.StatusGroupBox.Controls.Add(Me.x2Box)
        Me.StatusGroupBox.Controls.Add(Me.x5Box)
        Me.StatusGroupBox.Controls.Add(Me.LOCKBox)
        Me.StatusGroupBox.Controls.Add(Me.UNLOCKBox)
        resources.ApplyResources(Me.StatusGroupBox, "StatusGroupBox")
        Me.StatusGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.StatusGroupBox.Name = "StatusGroupBox"
        Me.StatusGroupBox.TabStop = False
        '
        'StatusGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.StatusGroupBox, resources.GetString("StatusGroupBox.ToolTip"))
        '
        'x3Box
        '
        resources.ApplyResources(Me.x3Box, "x3Box")
        Me.x3Box.BackColor = System.Drawing.Color.Transparent
        Me.x3Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x3Box.Name = "x3Box"
        '
        'x3Box
        '
        Me.ToolTip1.SetToolTip(Me.x3Box, resources.GetString("x3Box.ToolTip"))
        Me.x3Box.UseVisualStyleBackColor = False
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Name = "Label91"
        '
        'INV_STBox
        '
        resources.ApplyResources(Me.INV_STBox, "INV_STBox")
        Me.INV_STBox.BackColor = System.Drawing.Color.Transparent
        Me.INV_STBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.INV_STBox.Name = "INV_STBox"
        '
        'INV_STBox
        '
        Me.ToolTip1.SetToolTip(Me.INV_STBox, resources.GetString("INV_STBox.ToolTip"))
        Me.INV_STBox.UseVisualStyleBackColor = False
        '
        'NO_VCOBox
        '
        Me.NO_VCOBox.AutoCheck = False
        resources.ApplyResources(Me.NO_VCOBox, "NO_VCOBox")
        Me.NO_VCOBox.BackColor = System.Drawing.Color.Transparent
        Me.NO_VCOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NO_VCOBox.Name = "NO_VCOBox"
        Me.NO_VCOBox.TabStop = False
        '
        'NO_VCOBox
        '
        Me.ToolTip1.SetToolTip(Me.NO_VCOBox, resources.GetString("NO_VCOBox.ToolTip"))
        Me.NO_VCOBox.UseVisualStyleBackColor = False
        '
        'whichStatBox
        '
        Me.whichStatBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.whichStatBox, "whichStatBox")
        Me.whichStatBox.FormattingEnabled = True
        Me.whichStatBox.Items.AddRange(New Object() {resources.GetString("whichStatBox.Items"), resources.GetString("whichStatBox.Items1")})
        Me.whichStatBox.Name = "whichStatBox"
        '
        'whichStatBox
        '
        Me.ToolTip1.SetToolTip(Me.whichStatBox, resources.GetString("whichStatBox.ToolTip"))
        '
        'x4Box
        '
        resources.ApplyResources(Me.x4Box, "x4Box")
        Me.x4Box.BackColor = System.Drawing.Color.Transparent
        Me.x4Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x4Box.Name = "x4Box"
        '
        'x4Box
        '
        Me.ToolTip1.SetToolTip(Me.x4Box, resources.GetString("x4Box.ToolTip"))
        Me.x4Box.UseVisualStyleBackColor = False
        '
        'NO_REFBox
        '
        Me.NO_REFBox.AutoCheck = False
        resources.ApplyResources(Me.NO_REFBox, "NO_REFBox")
        Me.NO_REFBox.BackColor = System.Drawing.Color.Transparent
        Me.NO_REFBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NO_REFBox.Name = "NO_REFBox"
        Me.NO_REFBox.TabStop = False
        '
        'NO_REFBox
        '
        Me.ToolTip1.SetToolTip(Me.NO_REFBox, resources.GetString("NO_REFBox.ToolTip"))
        Me.NO_REFBox.UseVisualStyleBackColor = False
        '
        'x0Box
        '
        resources.ApplyResources(Me.x0Box, "x0Box")
        Me.x0Box.BackColor = System.Drawing.Color.Transparent
        Me.x0Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x0Box.Name = "x0Box"
        '
        'x0Box
        '
        Me.ToolTip1.SetToolTip(Me.x0Box, resources.GetString("x0Box.ToolTip"))
        Me.x0Box.UseVisualStyleBackColor = False
        '
        'TLOBox
        '
        Me.TLOBox.AutoCheck = False
        resources.ApplyResources(Me.TLOBox, "TLOBox")
        Me.TLOBox.BackColor = System.Drawing.Color.Transparent
        Me.TLOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TLOBox.Name = "TLOBox"
        Me.TLOBox.TabStop = False
        '
        'TLOBox
        '
        Me.ToolTip1.SetToolTip(Me.TLOBox, resources.GetString("TLOBox.ToolTip"))
        Me.TLOBox.UseVisualStyleBackColor = False
        '
        'x1Box
        '
        resources.ApplyResources(Me.x1Box, "x1Box")
        Me.x1Box.BackColor = System.Drawing.Color.Transparent
        Me.x1Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x1Box.Name = "x1Box"
        '
        'x1Box
        '
        Me.ToolTip1.SetToolTip(Me.x1Box, resources.GetString("x1Box.ToolTip"))
        Me.x1Box.UseVisualStyleBackColor = False
        '
        'THIBox
        '
        Me.THIBox.AutoCheck = False
        resources.ApplyResources(Me.THIBox, "THIBox")
        Me.THIBox.BackColor = System.Drawing.Color.Transparent
        Me.THIBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.THIBox.Name = "THIBox"
        Me.THIBox.TabStop = False
        '
        'THIBox
        '
        Me.ToolTip1.SetToolTip(Me.THIBox, resources.GetString("THIBox.ToolTip"))
        Me.THIBox.UseVisualStyleBackColor = False
        '
        'x2Box
        '
        resources.ApplyResources(Me.x2Box, "x2Box")
        Me.x2Box.BackColor = System.Drawing.Color.Transparent
        Me.x2Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x2Box.Name = "x2Box"
        '
        'x2Box
        '
        Me.ToolTip1.SetToolTip(Me.x2Box, resources.GetString("x2Box.ToolTip"))
        Me.x2Box.UseVisualStyleBackColor = False
        '
        'x5Box
        '
        resources.ApplyResources(Me.x5Box, "x5Box")
        Me.x5Box.BackColor = System.Drawing.Color.Transparent
        Me.x5Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x5Box.Name = "x5Box"
        '
        'x5Box
        '
        Me.ToolTip1.SetToolTip(Me.x5Box, resources.GetString("x5Box.ToolTip"))
        Me.x5Box.UseVisualStyleBackColor = False
        '
        'LOCKBox
        '
        Me.LOCKBox.AutoCheck = False
        resources.ApplyResources(Me.LOCKBox, "LOCKBox")
        Me.LOCKBox.BackColor = System.Drawing.Color.Transparent
        Me.LOCKBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LOCKBox.Name = "LOCKBox"
        Me.LOCKBox.TabStop = False
        '
        'LOCKBox
        '
        Me.ToolTip1.SetToolTip(Me.LOCKBox, resources.GetString("LOCKBox.ToolTip"))
        Me.LOCKBox.UseVisualStyleBackColor = False
        '
        'UNLOCKBox
        '
        Me.UNLOCKBox.AutoCheck = False
        resources.ApplyResources(Me.UNLOCKBox, "UNLOCKBox")
        Me.UNLOCKBox.BackColor = System.Drawing.Color.Transparent
        Me.UNLOCKBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UNLOCKBox.Name = "UNLOCKBox"
        Me.UNLOCKBox.TabStop = False
        '
        'UNLOCKBox
        '
        Me.ToolTip1.SetToolTip(Me.UNLOCKBox, resources.GetString("UNLOCKBox.ToolTip"))
        Me.UNLOCKBox.UseVisualStyleBackColor = False
        '
        'NTextBox
        '
        resources.ApplyResources(Me.NTextBox, "NTextBox")
        Me.NTextBox.Name = "NTextBox"
        '
        'NTextBox
        '
        Me.ToolTip1.SetToolTip(Me.NTextBox, resources.GetString("NTextBox.ToolTip"))
        '
        'LVDSTextBox
        '
        Me.LVDSTextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LVDSTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.LVDSTextBox, "LVDSTextBox")
        Me.LVDSTextBox.Name = "LVDSTextBox"
        Me.LVDSTextBox.ReadOnly = True
        Me.LVDSTextBox.TabStop = False
        '
        'LVDSTextBox
        '
        Me.ToolTip1.SetToolTip(Me.LVDSTextBox, resources.GetString("LVDSTextBox.ToolTip"))
        '
        'PECL3TextBox
        '
        Me.PECL3TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PECL3TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PECL3TextBox, "PECL3TextBox")
        Me.PECL3TextBox.Name = "PECL3TextBox"
        Me.PECL3TextBox.ReadOnly = True
        Me.PECL3TextBox.TabStop = False
        '
        'PECL3TextBox
        '
        Me.ToolTip1.SetToolTip(Me.PECL3TextBox, resources.GetString("PECL3TextBox.ToolTip"))
        '
        'PECL2TextBox
        '
        Me.PECL2TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PECL2TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PECL2TextBox, "PECL2TextBox")
        Me.PECL2TextBox.Name = "PECL2TextBox"
        Me.PECL2TextBox.ReadOnly = True
        Me.PECL2TextBox.TabStop = False
        '
        'PECL2TextBox
        '
        Me.ToolTip1.SetToolTip(Me.PECL2TextBox, resources.GetString("PECL2TextBox.ToolTip"))
        '
        'PECL1TextBox
        '
        Me.PECL1TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PECL1TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PECL1TextBox, "PECL1TextBox")
        Me.PECL1TextBox.Name = "PECL1TextBox"
        Me.PECL1TextBox.ReadOnly = True
        Me.PECL1TextBox.TabStop = False
        '
        'PECL1TextBox
        '
        Me.ToolTip1.SetToolTip(Me.PECL1TextBox, resources.GetString("PECL1TextBox.ToolTip"))
        '
        'PECL0TextBox
        '
        Me.PECL0TextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PECL0TextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PECL0TextBox, "PECL0TextBox")
        Me.PECL0TextBox.Name = "PECL0TextBox"
        Me.PECL0TextBox.ReadOnly = True
        Me.PECL0TextBox.TabStop = False
        '
        'PECL0TextBox
        '
        Me.ToolTip1.SetToolTip(Me.PECL0TextBox, resources.GetString("PECL0TextBox.ToolTip"))
        '
        'VCOTextBox
        '
        Me.VCOTextBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.VCOTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.VCOTextBox, "VCOTextBox")
        Me.VCOTextBox.Name = "VCOTextBox"
        Me.VCOTextBox.ReadOnly = True
        Me.VCOTextBox.TabStop = False
        '
        'VCOTextBox
        '
        Me.ToolTip1.SetToolTip(Me.VCOTextBox, resources.GetString("VCOTextBox.ToolTip"))
        '
        'RefTextBox
        '
        resources.ApplyResources(Me.RefTextBox, "RefTextBox")
        Me.RefTextBox.Name = "RefTextBox"
        '
        'RefTextBox
        '
        Me.ToolTip1.SetToolTip(Me.RefTextBox, resources.GetString("RefTextBox.ToolTip"))
        '
        'PFDGroupBox
        '
        Me.PFDGroupBox.BackColor = System.Drawing.Color.White
        Me.PFDGroupBox.Controls.Add(Me.CPRSTBox)
        Me.PFDGroupBox.Controls.Add(Me.CPWIDEBox)
        Me.PFDGroupBox.Controls.Add(Me.CPINVBox)
        resources.ApplyResources(Me.PFDGroupBox, "PFDGroupBox")
        Me.PFDGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.PFDGroupBox.Name = "PFDGroupBox"
        Me.PFDGroupBox.TabStop = False
        '
        'PFDGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.PFDGroupBox, resources.GetString("PFDGroupBox.ToolTip"))
        '
        'CPRSTBox
        '
        resources.ApplyResources(Me.CPRSTBox, "CPRSTBox")
        Me.CPRSTBox.BackColor = System.Drawing.Color.Transparent
        Me.CPRSTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPRSTBox.Name = "CPRSTBox"
        '
        'CPRSTBox
        '
        Me.ToolTipCP.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip1"))
        Me.CPRSTBox.UseVisualStyleBackColor = False
        '
        'CPWIDEBox
        '
        resources.ApplyResources(Me.CPWIDEBox, "CPWIDEBox")
        Me.CPWIDEBox.BackColor = System.Drawing.Color.Transparent
        Me.CPWIDEBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPWIDEBox.Name = "CPWIDEBox"
        '
        'CPWIDEBox
        '
        Me.ToolTip1.SetToolTip(Me.CPWIDEBox, resources.GetString("CPWIDEBox.ToolTip"))
        Me.CPWIDEBox.UseVisualStyleBackColor = False
        '
        'CPINVBox
        '
        resources.ApplyResources(Me.CPINVBox, "CPINVBox")
        Me.CPINVBox.BackColor = System.Drawing.Color.Transparent
        Me.CPINVBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPINVBox.Name = "CPINVBox"
        '
        'CPINVBox
        '
        Me.ToolTip1.SetToolTip(Me.CPINVBox, resources.GetString("CPINVBox.ToolTip"))
        Me.CPINVBox.UseVisualStyleBackColor = False
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.White
        Me.GroupBox19.Controls.Add(Me.FILTVBox)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'FILTVBox
        '
        resources.ApplyResources(Me.FILTVBox, "FILTVBox")
        Me.FILTVBox.BackColor = System.Drawing.Color.Transparent
        Me.FILTVBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FILTVBox.Name = "FILTVBox"
        '
        'FILTVBox
        '
        Me.ToolTip1.SetToolTip(Me.FILTVBox, resources.GetString("FILTVBox.ToolTip"))
        Me.FILTVBox.UseVisualStyleBackColor = False
        '
        'RefGroupBox
        '
        Me.RefGroupBox.BackColor = System.Drawing.Color.White
        Me.RefGroupBox.Controls.Add(Me.FILTRBox)
        resources.ApplyResources(Me.RefGroupBox, "RefGroupBox")
        Me.RefGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.RefGroupBox.Name = "RefGroupBox"
        Me.RefGroupBox.TabStop = False
        '
        'RefGroupBox
        '
        Me.ToolTip1.SetToolTip(Me.RefGroupBox, resources.GetString("RefGroupBox.ToolTip"))
        '
        'FILTRBox
        '
        resources.ApplyResources(Me.FILTRBox, "FILTRBox")
        Me.FILTRBox.BackColor = System.Drawing.Color.Transparent
        Me.FILTRBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FILTRBox.Name = "FILTRBox"
        '
        'FILTRBox
        '
        Me.ToolTip1.SetToolTip(Me.FILTRBox, resources.GetString("FILTRBox.ToolTip"))
        Me.FILTRBox.UseVisualStyleBackColor = False
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.NoRDIVOUTLineShape, Me.RDIVOUTLineShape})
        Me.ShapeContainer2.TabStop = False
        '
        'NoRDIVOUTLineShape
        '
        resources.ApplyResources(Me.NoRDIVOUTLineShape, "NoRDIVOUTLineShape")
        Me.NoRDIVOUTLineShape.Name = "NoRDIVOUTLineShape"
        '
        'RDIVOUTLineShape
        '
        resources.ApplyResources(Me.RDIVOUTLineShape, "RDIVOUTLineShape")
        Me.RDIVOUTLineShape.Name = "RDIVOUTLineShape"
        '
        'LoopTabPage
        '
        Me.LoopTabPage.BackColor = System.Drawing.SystemColors.Window
        Me.LoopTabPage.BackgroundImage = My.Resources.Resources.filters_background_6950
        Me.LoopTabPage.Controls.Add(Me.GroupBox17)
        Me.LoopTabPage.Controls.Add(Me.LoopDesignSimTab)
        resources.ApplyResources(Me.LoopTabPage, "LoopTabPage")
        Me.LoopTabPage.Name = "LoopTabPage"
        Me.LoopTabPage.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox17.Controls.Add(Me.FiltValsTextBox)
        Me.GroupBox17.Controls.Add(Me.FilterType4Button)
        Me.GroupBox17.Controls.Add(Me.FilterType3Button)
        Me.GroupBox17.Controls.Add(Me.FilterType1Button)
        Me.GroupBox17.Controls.Add(Me.FilterType2Button)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'FiltValsTextBox
        '
        Me.FiltValsTextBox.BackColor = System.Drawing.Color.White
        Me.FiltValsTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FiltValsTextBox.DetectUrls = False
        resources.ApplyResources(Me.FiltValsTextBox, "FiltValsTextBox")
        Me.FiltValsTextBox.Name = "FiltValsTextBox"
        Me.FiltValsTextBox.ReadOnly = True
        Me.FiltValsTextBox.TabStop = False
        '
        'FilterType4Button
        '
        resources.ApplyResources(Me.FilterType4Button, "FilterType4Button")
        Me.FilterType4Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType4Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType4Button.Name = "FilterType4Button"
        Me.FilterType4Button.UseVisualStyleBackColor = False
        '
        'FilterType3Button
        '
        resources.ApplyResources(Me.FilterType3Button, "FilterType3Button")
        Me.FilterType3Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType3Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType3Button.Name = "FilterType3Button"
        Me.FilterType3Button.UseVisualStyleBackColor = False
        '
        'FilterType1Button
        '
        resources.ApplyResources(Me.FilterType1Button, "FilterType1Button")
        Me.FilterType1Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType1Button.Checked = True
        Me.FilterType1Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType1Button.Name = "FilterType1Button"
        Me.FilterType1Button.TabStop = True
        Me.FilterType1Button.UseVisualStyleBackColor = False
        '
        'FilterType2Button
        '
        resources.ApplyResources(Me.FilterType2Button, "FilterType2Button")
        Me.FilterType2Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType2Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType2Button.Name = "FilterType2Button"
        Me.FilterType2Button.UseVisualStyleBackColor = False
        '
        'LoopDesignSimTab
        '
        resources.ApplyResources(Me.LoopDesignSimTab, "LoopDesignSimTab")
        Me.LoopDesignSimTab.Controls.Add(Me.DesignTabPage)
        Me.LoopDesignSimTab.Controls.Add(Me.SimTabPage)
        Me.LoopDesignSimTab.Controls.Add(Me.ScopeTabPage)
        Me.LoopDesignSimTab.HotTrack = True
        Me.LoopDesignSimTab.Name = "LoopDesignSimTab"
        Me.LoopDesignSimTab.SelectedIndex = 0
        Me.LoopDesignSimTab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'DesignTabPage
        '
        Me.DesignTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.DesignTabPage, "DesignTabPage")
        Me.DesignTabPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DesignTabPage.Controls.Add(Me.GroupBox1)
        Me.DesignTabPage.Controls.Add(Me.DesignTabControl)
        Me.DesignTabPage.Controls.Add(Me.GroupBox2)
        Me.DesignTabPage.Controls.Add(Me.GroupBox3)
        Me.DesignTabPage.Name = "DesignTabPage"
        Me.DesignTabPage.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TdstepCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label141)
        Me.GroupBox1.Controls.Add(Me.Label142)
        Me.GroupBox1.Controls.Add(Me.FvcoCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.CalcFreqUpdateButton)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label89)
        Me.GroupBox1.Controls.Add(Me.Label104)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.FpfdCalcBox)
        Me.GroupBox1.Controls.Add(Me.FstepErrppmDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FstepErrDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FstepDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FpfdDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.BWDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FstepErrppmCalcBox)
        Me.GroupBox1.Controls.Add(Me.FstepErrCalcBox)
        Me.GroupBox1.Controls.Add(Me.FstepCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label121)
        Me.GroupBox1.Controls.Add(Me.Label119)
        Me.GroupBox1.Controls.Add(Me.Label117)
        Me.GroupBox1.Controls.Add(Me.Label115)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.BWCalcBox)
        Me.GroupBox1.Controls.Add(Me.FlvdscmsCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label120)
        Me.GroupBox1.Controls.Add(Me.Fpecl3CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label118)
        Me.GroupBox1.Controls.Add(Me.Fpecl2CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label116)
        Me.GroupBox1.Controls.Add(Me.Fpecl1CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label114)
        Me.GroupBox1.Controls.Add(Me.Fpecl0CalcBox)
        Me.GroupBox1.Controls.Add(Me.Label70)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'TdstepCalcBox
        '
        Me.TdstepCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.TdstepCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TdstepCalcBox, "TdstepCalcBox")
        Me.TdstepCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TdstepCalcBox.Name = "TdstepCalcBox"
        Me.TdstepCalcBox.ReadOnly = True
        Me.TdstepCalcBox.TabStop = False
        '
        'TdstepCalcBox
        '
        Me.ToolTip1.SetToolTip(Me.TdstepCalcBox, resources.GetString("TdstepCalcBox.ToolTip"))
    End Sub
End Class
