Partial Class Form6950
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeDesignTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6950))
        '
        'Label141
        '
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.Name = "Label141"
        '
        'Label142
        '
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.Name = "Label142"
        '
        'FvcoCalcBox
        '
        Me.FvcoCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FvcoCalcBox, "FvcoCalcBox")
        Me.FvcoCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FvcoCalcBox.Name = "FvcoCalcBox"
        Me.FvcoCalcBox.ReadOnly = True
        Me.FvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FvcoCalcBox, resources.GetString("FvcoCalcBox.ToolTip"))
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'CalcFreqUpdateButton
        '
        Me.CalcFreqUpdateButton.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.CalcFreqUpdateButton, "CalcFreqUpdateButton")
        Me.CalcFreqUpdateButton.Name = "CalcFreqUpdateButton"
        Me.ToolTip1.SetToolTip(Me.CalcFreqUpdateButton, resources.GetString("CalcFreqUpdateButton.ToolTip"))
        Me.CalcFreqUpdateButton.UseVisualStyleBackColor = True
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'Label104
        '
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        '
        'Label71
        '
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'FpfdCalcBox
        '
        Me.FpfdCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FpfdCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpfdCalcBox, "FpfdCalcBox")
        Me.FpfdCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FpfdCalcBox.Name = "FpfdCalcBox"
        Me.FpfdCalcBox.ReadOnly = True
        Me.FpfdCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FpfdCalcBox, resources.GetString("FpfdCalcBox.ToolTip"))
        '
        'FstepErrppmDsgnLabel
        '
        resources.ApplyResources(Me.FstepErrppmDsgnLabel, "FstepErrppmDsgnLabel")
        Me.FstepErrppmDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FstepErrppmDsgnLabel.Name = "FstepErrppmDsgnLabel"
        '
        'FstepErrDsgnLabel
        '
        resources.ApplyResources(Me.FstepErrDsgnLabel, "FstepErrDsgnLabel")
        Me.FstepErrDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FstepErrDsgnLabel.Name = "FstepErrDsgnLabel"
        '
        'FstepDsgnLabel
        '
        resources.ApplyResources(Me.FstepDsgnLabel, "FstepDsgnLabel")
        Me.FstepDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FstepDsgnLabel.Name = "FstepDsgnLabel"
        '
        'FpfdDsgnLabel
        '
        resources.ApplyResources(Me.FpfdDsgnLabel, "FpfdDsgnLabel")
        Me.FpfdDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FpfdDsgnLabel.Name = "FpfdDsgnLabel"
        '
        'BWDsgnLabel
        '
        resources.ApplyResources(Me.BWDsgnLabel, "BWDsgnLabel")
        Me.BWDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BWDsgnLabel.Name = "BWDsgnLabel"
        '
        'FstepErrppmCalcBox
        '
        Me.FstepErrppmCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FstepErrppmCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FstepErrppmCalcBox, "FstepErrppmCalcBox")
        Me.FstepErrppmCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FstepErrppmCalcBox.Name = "FstepErrppmCalcBox"
        Me.FstepErrppmCalcBox.ReadOnly = True
        Me.FstepErrppmCalcBox.TabStop = False
        '
        'FstepErrCalcBox
        '
        Me.FstepErrCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FstepErrCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FstepErrCalcBox, "FstepErrCalcBox")
        Me.FstepErrCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FstepErrCalcBox.Name = "FstepErrCalcBox"
        Me.FstepErrCalcBox.ReadOnly = True
        Me.FstepErrCalcBox.TabStop = False
        '
        'FstepCalcBox
        '
        Me.FstepCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FstepCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FstepCalcBox, "FstepCalcBox")
        Me.FstepCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FstepCalcBox.Name = "FstepCalcBox"
        Me.FstepCalcBox.ReadOnly = True
        Me.FstepCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FstepCalcBox, resources.GetString("FstepCalcBox.ToolTip"))
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label121
        '
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        Me.ToolTip1.SetToolTip(Me.Label121, resources.GetString("Label121.ToolTip"))
        '
        'Label119
        '
        Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'Label117
        '
        Me.Label117.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'Label115
        '
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'BWCalcBox
        '
        Me.BWCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.BWCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BWCalcBox, "BWCalcBox")
        Me.BWCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BWCalcBox.Name = "BWCalcBox"
        Me.BWCalcBox.ReadOnly = True
        Me.BWCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BWCalcBox, resources.GetString("BWCalcBox.ToolTip"))
        '
        'FlvdscmsCalcBox
        '
        Me.FlvdscmsCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FlvdscmsCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FlvdscmsCalcBox, "FlvdscmsCalcBox")
        Me.FlvdscmsCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FlvdscmsCalcBox.Name = "FlvdscmsCalcBox"
        Me.FlvdscmsCalcBox.ReadOnly = True
        Me.FlvdscmsCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FlvdscmsCalcBox, resources.GetString("FlvdscmsCalcBox.ToolTip"))
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label120.Name = "Label120"
        '
        'Fpecl3CalcBox
        '
        Me.Fpecl3CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fpecl3CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fpecl3CalcBox, "Fpecl3CalcBox")
        Me.Fpecl3CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fpecl3CalcBox.Name = "Fpecl3CalcBox"
        Me.Fpecl3CalcBox.ReadOnly = True
        Me.Fpecl3CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fpecl3CalcBox, resources.GetString("Fpecl3CalcBox.ToolTip"))
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Name = "Label118"
        '
        'Fpecl2CalcBox
        '
        Me.Fpecl2CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fpecl2CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fpecl2CalcBox, "Fpecl2CalcBox")
        Me.Fpecl2CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fpecl2CalcBox.Name = "Fpecl2CalcBox"
        Me.Fpecl2CalcBox.ReadOnly = True
        Me.Fpecl2CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fpecl2CalcBox, resources.GetString("Fpecl2CalcBox.ToolTip"))
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label116.Name = "Label116"
        '
        'Fpecl1CalcBox
        '
        Me.Fpecl1CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fpecl1CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fpecl1CalcBox, "Fpecl1CalcBox")
        Me.Fpecl1CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fpecl1CalcBox.Name = "Fpecl1CalcBox"
        Me.Fpecl1CalcBox.ReadOnly = True
        Me.Fpecl1CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fpecl1CalcBox, resources.GetString("Fpecl1CalcBox.ToolTip"))
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label114.Name = "Label114"
        '
        'Fpecl0CalcBox
        '
        Me.Fpecl0CalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.Fpecl0CalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Fpecl0CalcBox, "Fpecl0CalcBox")
        Me.Fpecl0CalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fpecl0CalcBox.Name = "Fpecl0CalcBox"
        Me.Fpecl0CalcBox.ReadOnly = True
        Me.Fpecl0CalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Fpecl0CalcBox, resources.GetString("Fpecl0CalcBox.ToolTip"))
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Name = "Label70"
        '
        'DesignTabControl
        '
        Me.DesignTabControl.Controls.Add(Me.FreqTabPage)
        Me.DesignTabControl.Controls.Add(Me.SyncTabPage)
        Me.DesignTabControl.Controls.Add(Me.RefTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOParamsTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOLmTabPage)
        Me.DesignTabControl.HotTrack = True
        resources.ApplyResources(Me.DesignTabControl, "DesignTabControl")
        Me.DesignTabControl.Multiline = True
        Me.DesignTabControl.Name = "DesignTabControl"
        Me.DesignTabControl.SelectedIndex = 0
        Me.DesignTabControl.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.DesignTabControl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DesignTabControl, resources.GetString("DesignTabControl.ToolTip"))
        '
        'FreqTabPage
        '
        Me.FreqTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FreqTabPage.Controls.Add(Me.GroupBox6)
        Me.FreqTabPage.Controls.Add(Me.FrefDsgnBox)
        Me.FreqTabPage.Controls.Add(Me.Label16)
        Me.FreqTabPage.Controls.Add(Me.Label15)
        resources.ApplyResources(Me.FreqTabPage, "FreqTabPage")
        Me.FreqTabPage.Name = "FreqTabPage"
        Me.ToolTip1.SetToolTip(Me.FreqTabPage, resources.GetString("FreqTabPage.ToolTip"))
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label139)
        Me.GroupBox6.Controls.Add(Me.BWNoiseDsgnBox)
        Me.GroupBox6.Controls.Add(Me.Label140)
        Me.GroupBox6.Controls.Add(Me.GroupBox15)
        Me.GroupBox6.Controls.Add(Me.Label75)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.BWDsgnBox)
        Me.GroupBox6.Controls.Add(Me.FvcoDsgnBox)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label96)
        Me.GroupBox6.Controls.Add(Me.Label95)
        Me.GroupBox6.Controls.Add(Me.FstepDsgnBox)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label139.Name = "Label139"
        Me.ToolTip1.SetToolTip(Me.Label139, resources.GetString("Label139.ToolTip"))
        '
        'BWNoiseDsgnBox
        '
        Me.BWNoiseDsgnBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BWNoiseDsgnBox, "BWNoiseDsgnBox")
        Me.BWNoiseDsgnBox.Name = "BWNoiseDsgnBox"
        Me.BWNoiseDsgnBox.ReadOnly = True
        Me.BWNoiseDsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BWNoiseDsgnBox, resources.GetString("BWNoiseDsgnBox.ToolTip"))
        '
        'Label140
        '
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label140.Name = "Label140"
        Me.ToolTip1.SetToolTip(Me.Label140, resources.GetString("Label140.ToolTip"))
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.F4DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F3DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F2DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F1DsgnBox)
        Me.GroupBox15.Controls.Add(Me.F0DsgnBox)
        Me.GroupBox15.Controls.Add(Me.Label87)
        Me.GroupBox15.Controls.Add(Me.Label84)
        Me.GroupBox15.Controls.Add(Me.Label33)
        Me.GroupBox15.Controls.Add(Me.F4SelDsgnBox)
        Me.GroupBox15.Controls.Add(Me.OutputsDsgnBox)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.Label83)
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.Label20)
        Me.GroupBox15.Controls.Add(Me.Label12)
        Me.GroupBox15.Controls.Add(Me.Label19)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'F4DsgnBox
        '
        Me.F4DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F4DsgnBox, "F4DsgnBox")
        Me.F4DsgnBox.Items.AddRange(New Object() {resources.GetString("F4DsgnBox.Items")})
        Me.F4DsgnBox.Name = "F4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F4DsgnBox, resources.GetString("F4DsgnBox.ToolTip"))
        '
        'F3DsgnBox
        '
        Me.F3DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F3DsgnBox, "F3DsgnBox")
        Me.F3DsgnBox.Items.AddRange(New Object() {resources.GetString("F3DsgnBox.Items")})
        Me.F3DsgnBox.Name = "F3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F3DsgnBox, resources.GetString("F3DsgnBox.ToolTip"))
        '
        'F2DsgnBox
        '
        Me.F2DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F2DsgnBox, "F2DsgnBox")
        Me.F2DsgnBox.Items.AddRange(New Object() {resources.GetString("F2DsgnBox.Items")})
        Me.F2DsgnBox.Name = "F2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F2DsgnBox, resources.GetString("F2DsgnBox.ToolTip"))
        '
        'F1DsgnBox
        '
        Me.F1DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F1DsgnBox, "F1DsgnBox")
        Me.F1DsgnBox.Items.AddRange(New Object() {resources.GetString("F1DsgnBox.Items")})
        Me.F1DsgnBox.Name = "F1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F1DsgnBox, resources.GetString("F1DsgnBox.ToolTip"))
        '
        'F0DsgnBox
        '
        Me.F0DsgnBox.DropDownWidth = 77
        resources.ApplyResources(Me.F0DsgnBox, "F0DsgnBox")
        Me.F0DsgnBox.Items.AddRange(New Object() {resources.GetString("F0DsgnBox.Items")})
        Me.F0DsgnBox.Name = "F0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.F0DsgnBox, resources.GetString("F0DsgnBox.ToolTip"))
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Name = "Label87"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label84.Name = "Label84"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        '
        'F4SelDsgnBox
        '
        Me.F4SelDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.F4SelDsgnBox, "F4SelDsgnBox")
        Me.F4SelDsgnBox.FormattingEnabled = True
        Me.F4SelDsgnBox.Items.AddRange(New Object() {resources.GetString("F4SelDsgnBox.Items"), resources.GetString("F4SelDsgnBox.Items1")})
        Me.F4SelDsgnBox.Name = "F4SelDsgnBox"
        Me.ToolTip1.SetToolTip(Me.F4SelDsgnBox, resources.GetString("F4SelDsgnBox.ToolTip"))
        '
        'OutputsDsgnBox
        '
        Me.OutputsDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.OutputsDsgnBox, "OutputsDsgnBox")
        Me.OutputsDsgnBox.FormattingEnabled = True
        Me.OutputsDsgnBox.Items.AddRange(New Object() {resources.GetString("OutputsDsgnBox.Items"), resources.GetString("OutputsDsgnBox.Items1"), resources.GetString("OutputsDsgnBox.Items2")})
        Me.OutputsDsgnBox.Name = "OutputsDsgnBox"
        Me.ToolTip1.SetToolTip(Me.OutputsDsgnBox, resources.GetString("OutputsDsgnBox.ToolTip"))
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Name = "Label83"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Name = "Label32"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Name = "Label20"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Name = "Label75"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        '
        'BWDsgnBox
        '
        resources.ApplyResources(Me.BWDsgnBox, "BWDsgnBox")
        Me.BWDsgnBox.Name = "BWDsgnBox"
        Me.ToolTip1.SetToolTip(Me.BWDsgnBox, resources.GetString("BWDsgnBox.ToolTip"))
        '
        'FvcoDsgnBox
        '
        resources.ApplyResources(Me.FvcoDsgnBox, "FvcoDsgnBox")
        Me.FvcoDsgnBox.Name = "FvcoDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoDsgnBox, resources.GetString("FvcoDsgnBox.ToolTip"))
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Name = "Label96"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Name = "Label95"
        '
        'FstepDsgnBox
        '
        resources.ApplyResources(Me.FstepDsgnBox, "FstepDsgnBox")
        Me.FstepDsgnBox.Name = "FstepDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FstepDsgnBox, resources.GetString("FstepDsgnBox.ToolTip"))
        '
        'FrefDsgnBox
        '
        resources.ApplyResources(Me.FrefDsgnBox, "FrefDsgnBox")
        Me.FrefDsgnBox.Name = "FrefDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FrefDsgnBox, resources.GetString("FrefDsgnBox.ToolTip"))
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'SyncTabPage
        '
        Me.SyncTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SyncTabPage.Controls.Add(Me.GroupBox28)
        resources.ApplyResources(Me.SyncTabPage, "SyncTabPage")
        Me.SyncTabPage.Name = "SyncTabPage"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.SyncOut4GroupBox)
        Me.GroupBox28.Controls.Add(Me.GroupBox33)
        Me.GroupBox28.Controls.Add(Me.GroupBox32)
        Me.GroupBox28.Controls.Add(Me.GroupBox31)
        Me.GroupBox28.Controls.Add(Me.GroupBox30)
        Me.GroupBox28.Controls.Add(Me.Label103)
        Me.GroupBox28.Controls.Add(Me.SyncMDDsgnBox)
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'SyncOut4GroupBox
        '
        Me.SyncOut4GroupBox.Controls.Add(Me.Label132)
        Me.SyncOut4GroupBox.Controls.Add(Me.DEL4DsgnBox)
        Me.SyncOut4GroupBox.Controls.Add(Me.Sync4DsgnBox)
        Me.SyncOut4GroupBox.Controls.Add(Me.Label133)
        Me.SyncOut4GroupBox.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.SyncOut4GroupBox, "SyncOut4GroupBox")
        Me.SyncOut4GroupBox.Name = "SyncOut4GroupBox"
        Me.SyncOut4GroupBox.TabStop = False
        '
        'Label132
        '
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.Name = "Label132"
        Me.ToolTip1.SetToolTip(Me.Label132, resources.GetString("Label132.ToolTip"))
        '
        'DEL4DsgnBox
        '
        resources.ApplyResources(Me.DEL4DsgnBox, "DEL4DsgnBox")
        Me.DEL4DsgnBox.Name = "DEL4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DEL4DsgnBox, resources.GetString("DEL4DsgnBox.ToolTip"))
        '
        'Sync4DsgnBox
        '
        Me.Sync4DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync4DsgnBox, "Sync4DsgnBox")
        Me.Sync4DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync4DsgnBox.Items"), resources.GetString("Sync4DsgnBox.Items1"), resources.GetString("Sync4DsgnBox.Items2"), resources.GetString("Sync4DsgnBox.Items3")})
        Me.Sync4DsgnBox.Name = "Sync4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync4DsgnBox, resources.GetString("Sync4DsgnBox.ToolTip"))
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label133.Name = "Label133"
        Me.ToolTip1.SetToolTip(Me.Label133, resources.GetString("Label133.ToolTip"))
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label129)
        Me.GroupBox33.Controls.Add(Me.DEL3DsgnBox)
        Me.GroupBox33.Controls.Add(Me.Sync3DsgnBox)
        Me.GroupBox33.Controls.Add(Me.Label131)
        Me.GroupBox33.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Name = "Label129"
        Me.ToolTip1.SetToolTip(Me.Label129, resources.GetString("Label129.ToolTip"))
        '
        'DEL3DsgnBox
        '
        resources.ApplyResources(Me.DEL3DsgnBox, "DEL3DsgnBox")
        Me.DEL3DsgnBox.Name = "DEL3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DEL3DsgnBox, resources.GetString("DEL3DsgnBox.ToolTip"))
        '
        'Sync3DsgnBox
        '
        Me.Sync3DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync3DsgnBox, "Sync3DsgnBox")
        Me.Sync3DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync3DsgnBox.Items"), resources.GetString("Sync3DsgnBox.Items1"), resources.GetString("Sync3DsgnBox.Items2")})
        Me.Sync3DsgnBox.Name = "Sync3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync3DsgnBox, resources.GetString("Sync3DsgnBox.ToolTip"))
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label131.Name = "Label131"
        Me.ToolTip1.SetToolTip(Me.Label131, resources.GetString("Label131.ToolTip"))
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label127)
        Me.GroupBox32.Controls.Add(Me.DEL2DsgnBox)
        Me.GroupBox32.Controls.Add(Me.Sync2DsgnBox)
        Me.GroupBox32.Controls.Add(Me.Label128)
        Me.GroupBox32.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Name = "Label127"
        Me.ToolTip1.SetToolTip(Me.Label127, resources.GetString("Label127.ToolTip"))
        '
        'DEL2DsgnBox
        '
        resources.ApplyResources(Me.DEL2DsgnBox, "DEL2DsgnBox")
        Me.DEL2DsgnBox.Name = "DEL2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DEL2DsgnBox, resources.GetString("DEL2DsgnBox.ToolTip"))
        '
        'Sync2DsgnBox
        '
        Me.Sync2DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync2DsgnBox, "Sync2DsgnBox")
        Me.Sync2DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync2DsgnBox.Items"), resources.GetString("Sync2DsgnBox.Items1"), resources.GetString("Sync2DsgnBox.Items2")})
        Me.Sync2DsgnBox.Name = "Sync2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync2DsgnBox, resources.GetString("Sync2DsgnBox.ToolTip"))
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.Name = "Label128"
        Me.ToolTip1.SetToolTip(Me.Label128, resources.GetString("Label128.ToolTip"))
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label125)
        Me.GroupBox31.Controls.Add(Me.DEL1DsgnBox)
        Me.GroupBox31.Controls.Add(Me.Sync1DsgnBox)
        Me.GroupBox31.Controls.Add(Me.Label126)
        Me.GroupBox31.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.Name = "Label125"
        Me.ToolTip1.SetToolTip(Me.Label125, resources.GetString("Label125.ToolTip"))
        '
        'DEL1DsgnBox
        '
        resources.ApplyResources(Me.DEL1DsgnBox, "DEL1DsgnBox")
        Me.DEL1DsgnBox.Name = "DEL1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DEL1DsgnBox, resources.GetString("DEL1DsgnBox.ToolTip"))
        '
        'Sync1DsgnBox
        '
        Me.Sync1DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync1DsgnBox, "Sync1DsgnBox")
        Me.Sync1DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync1DsgnBox.Items"), resources.GetString("Sync1DsgnBox.Items1"), resources.GetString("Sync1DsgnBox.Items2")})
        Me.Sync1DsgnBox.Name = "Sync1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync1DsgnBox, resources.GetString("Sync1DsgnBox.ToolTip"))
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Name = "Label126"
        Me.ToolTip1.SetToolTip(Me.Label126, resources.GetString("Label126.ToolTip"))
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label124)
        Me.GroupBox30.Controls.Add(Me.DEL0DsgnBox)
        Me.GroupBox30.Controls.Add(Me.Sync0DsgnBox)
        Me.GroupBox30.Controls.Add(Me.Label130)
        Me.GroupBox30.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label124.Name = "Label124"
        Me.ToolTip1.SetToolTip(Me.Label124, resources.GetString("Label124.ToolTip"))
        '
        'DEL0DsgnBox
        '
        resources.ApplyResources(Me.DEL0DsgnBox, "DEL0DsgnBox")
        Me.DEL0DsgnBox.Name = "DEL0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.DEL0DsgnBox, resources.GetString("DEL0DsgnBox.ToolTip"))
        '
        'Sync0DsgnBox
        '
        Me.Sync0DsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Sync0DsgnBox, "Sync0DsgnBox")
        Me.Sync0DsgnBox.Items.AddRange(New Object() {resources.GetString("Sync0DsgnBox.Items"), resources.GetString("Sync0DsgnBox.Items1"), resources.GetString("Sync0DsgnBox.Items2")})
        Me.Sync0DsgnBox.Name = "Sync0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.Sync0DsgnBox, resources.GetString("Sync0DsgnBox.ToolTip"))
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.Name = "Label130"
        Me.ToolTip1.SetToolTip(Me.Label130, resources.GetString("Label130.ToolTip"))
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Name = "Label103"
        Me.ToolTip1.SetToolTip(Me.Label103, resources.GetString("Label103.ToolTip"))
        '
        'SyncMDDsgnBox
        '
        Me.SyncMDDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.SyncMDDsgnBox, "SyncMDDsgnBox")
        Me.SyncMDDsgnBox.Items.AddRange(New Object() {resources.GetString("SyncMDDsgnBox.Items"), resources.GetString("SyncMDDsgnBox.Items1"), resources.GetString("SyncMDDsgnBox.Items2")})
        Me.SyncMDDsgnBox.Name = "SyncMDDsgnBox"
        Me.ToolTip1.SetToolTip(Me.SyncMDDsgnBox, resources.GetString("SyncMDDsgnBox.ToolTip"))
        '
        'RefTabPage
        '
        Me.RefTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RefTabPage.Controls.Add(Me.Reff0Box)
        Me.RefTabPage.Controls.Add(Me.Label149)
        Me.RefTabPage.Controls.Add(Me.Label150)
        Me.RefTabPage.Controls.Add(Me.Panel3)
        Me.RefTabPage.Controls.Add(Me.Panel2)
        Me.RefTabPage.Controls.Add(Me.RefNoiseCheckBox)
        Me.RefTabPage.Controls.Add(Me.RefNoiseFloorBox)
        Me.RefTabPage.Controls.Add(Me.Label50)
        Me.RefTabPage.Controls.Add(Me.Label55)
        resources.ApplyResources(Me.RefTabPage, "RefTabPage")
        Me.RefTabPage.Name = "RefTabPage"
        Me.ToolTip1.SetToolTip(Me.RefTabPage, resources.GetString("RefTabPage.ToolTip"))
        '
        'Reff0Box
        '
        resources.ApplyResources(Me.Reff0Box, "Reff0Box")
        Me.Reff0Box.Name = "Reff0Box"
        Me.Reff0Box.ReadOnly = True
        Me.Reff0Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Reff0Box, resources.GetString("Reff0Box.ToolTip"))
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.Name = "Label149"
        Me.ToolTip1.SetToolTip(Me.Label149, resources.GetString("Label149.ToolTip"))
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.Name = "Label150"
        Me.ToolTip1.SetToolTip(Me.Label150, resources.GetString("Label150.ToolTip"))
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RefFoffsetBox)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.RefPnBox)
        Me.Panel3.Controls.Add(Me.Label56)
        Me.Panel3.Controls.Add(Me.Label57)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'RefFoffsetBox
        '
        resources.ApplyResources(Me.RefFoffsetBox, "RefFoffsetBox")
        Me.RefFoffsetBox.Name = "RefFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.RefFoffsetBox, resources.GetString("RefFoffsetBox.ToolTip"))
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        Me.ToolTip1.SetToolTip(Me.Label60, resources.GetString("Label60.ToolTip"))
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        Me.ToolTip1.SetToolTip(Me.Label61, resources.GetString("Label61.ToolTip"))
        '
        'RefPnBox
        '
        resources.ApplyResources(Me.RefPnBox, "RefPnBox")
        Me.RefPnBox.Name = "RefPnBox"
        Me.ToolTip1.SetToolTip(Me.RefPnBox, resources.GetString("RefPnBox.ToolTip"))
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        Me.ToolTip1.SetToolTip(Me.Label56, resources.GetString("Label56.ToolTip"))
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        Me.ToolTip1.SetToolTip(Me.Label57, resources.GetString("Label57.ToolTip"))
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.Ref1fBox)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        Me.ToolTip1.SetToolTip(Me.Label59, resources.GetString("Label59.ToolTip"))
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        Me.ToolTip1.SetToolTip(Me.Label58, resources.GetString("Label58.ToolTip"))
        '
        'Ref1fBox
        '
        resources.ApplyResources(Me.Ref1fBox, "Ref1fBox")
        Me.Ref1fBox.Name = "Ref1fBox"
        Me.ToolTipCP.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip1"))
        '
        'RefNoiseCheckBox
        '
        resources.ApplyResources(Me.RefNoiseCheckBox, "RefNoiseCheckBox")
        Me.RefNoiseCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefNoiseCheckBox.Name = "RefNoiseCheckBox"
        Me.ToolTip1.SetToolTip(Me.RefNoiseCheckBox, resources.GetString("RefNoiseCheckBox.ToolTip"))
        Me.RefNoiseCheckBox.UseVisualStyleBackColor = True
        '
        'RefNoiseFloorBox
        '
        resources.ApplyResources(Me.RefNoiseFloorBox, "RefNoiseFloorBox")
        Me.RefNoiseFloorBox.Name = "RefNoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.RefNoiseFloorBox, resources.GetString("RefNoiseFloorBox.ToolTip"))
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        Me.ToolTip1.SetToolTip(Me.Label50, resources.GetString("Label50.ToolTip"))
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        Me.ToolTip1.SetToolTip(Me.Label55, resources.GetString("Label55.ToolTip"))
        '
        'VCOParamsTabPage
        '
        Me.VCOParamsTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VCOParamsTabPage.Controls.Add(Me.Panel5)
        Me.VCOParamsTabPage.Controls.Add(Me.FvcoMaxDsgnBox)
        Me.VCOParamsTabPage.Controls.Add(Me.Label46)
        Me.VCOParamsTabPage.Controls.Add(Me.Label48)
        Me.VCOParamsTabPage.Controls.Add(Me.FvcoMinDsgnBox)
        Me.VCOParamsTabPage.Controls.Add(Me.Label18)
        Me.VCOParamsTabPage.Controls.Add(Me.Label17)
        resources.ApplyResources(Me.VCOParamsTabPage, "VCOParamsTabPage")
        Me.VCOParamsTabPage.Name = "VCOParamsTabPage"
        Me.ToolTip1.SetToolTip(Me.VCOParamsTabPage, resources.GetString("VCOParamsTabPage.ToolTip"))
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.KvcoMinLabel)
        Me.Panel5.Controls.Add(Me.KvcoMinDsgnBox)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.KvcoMaxLabel)
        Me.Panel5.Controls.Add(Me.KvcoMaxDsgnBox)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'KvcoMinLabel
        '
        resources.ApplyResources(Me.KvcoMinLabel, "KvcoMinLabel")
        Me.KvcoMinLabel.Name = "KvcoMinLabel"
        '
        'KvcoMinDsgnBox
        '
        resources.ApplyResources(Me.KvcoMinDsgnBox, "KvcoMinDsgnBox")
        Me.KvcoMinDsgnBox.Name = "KvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMinDsgnBox, resources.GetString("KvcoMinDsgnBox.ToolTip"))
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'KvcoMaxLabel
        '
        resources.ApplyResources(Me.KvcoMaxLabel, "KvcoMaxLabel")
        Me.KvcoMaxLabel.Name = "KvcoMaxLabel"
        '
        'KvcoMaxDsgnBox
        '
        resources.ApplyResources(Me.KvcoMaxDsgnBox, "KvcoMaxDsgnBox")
        Me.KvcoMaxDsgnBox.Name = "KvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMaxDsgnBox, resources.GetString("KvcoMaxDsgnBox.ToolTip"))
        '
        'FvcoMaxDsgnBox
        '
        resources.ApplyResources(Me.FvcoMaxDsgnBox, "FvcoMaxDsgnBox")
        Me.FvcoMaxDsgnBox.Name = "FvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMaxDsgnBox, resources.GetString("FvcoMaxDsgnBox.ToolTip"))
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'FvcoMinDsgnBox
        '
        resources.ApplyResources(Me.FvcoMinDsgnBox, "FvcoMinDsgnBox")
        Me.FvcoMinDsgnBox.Name = "FvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMinDsgnBox, resources.GetString("FvcoMinDsgnBox.ToolTip"))
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'VCOLmTabPage
        '
        Me.VCOLmTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VCOLmTabPage.Controls.Add(Me.VCOf0Box)
        Me.VCOLmTabPage.Controls.Add(Me.Label143)
        Me.VCOLmTabPage.Controls.Add(Me.Label144)
        Me.VCOLmTabPage.Controls.Add(Me.Panel4)
        Me.VCOLmTabPage.Controls.Add(Me.Panel1)
        Me.VCOLmTabPage.Controls.Add(Me.VCONoiseCheckBox)
        Me.VCOLmTabPage.Controls.Add(Me.VCONoiseFloorBox)
        Me.VCOLmTabPage.Controls.Add(Me.Label68)
        Me.VCOLmTabPage.Controls.Add(Me.Label69)
        resources.ApplyResources(Me.VCOLmTabPage, "VCOLmTabPage")
        Me.VCOLmTabPage.Name = "VCOLmTabPage"
        Me.ToolTip1.SetToolTip(Me.VCOLmTabPage, resources.GetString("VCOLmTabPage.ToolTip"))
        '
        'VCOf0Box
        '
        resources.ApplyResources(Me.VCOf0Box, "VCOf0Box")
        Me.VCOf0Box.Name = "VCOf0Box"
        Me.ToolTip1.SetToolTip(Me.VCOf0Box, resources.GetString("VCOf0Box.ToolTip"))
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.Name = "Label143"
        Me.ToolTip1.SetToolTip(Me.Label143, resources.GetString("Label143.ToolTip"))
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.Name = "Label144"
        Me.ToolTip1.SetToolTip(Me.Label144, resources.GetString("Label144.ToolTip"))
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.VCOFoffsetBox)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Controls.Add(Me.VCOPnBox)
        Me.Panel4.Controls.Add(Me.Label66)
        Me.Panel4.Controls.Add(Me.Label67)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'VCOFoffsetBox
        '
        resources.ApplyResources(Me.VCOFoffsetBox, "VCOFoffsetBox")
        Me.VCOFoffsetBox.Name = "VCOFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.VCOFoffsetBox, resources.GetString("VCOFoffsetBox.ToolTip"))
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        Me.ToolTip1.SetToolTip(Me.Label62, resources.GetString("Label62.ToolTip"))
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        Me.ToolTip1.SetToolTip(Me.Label63, resources.GetString("Label63.ToolTip"))
        '
        'VCOPnBox
        '
        resources.ApplyResources(Me.VCOPnBox, "VCOPnBox")
        Me.VCOPnBox.Name = "VCOPnBox"
        Me.ToolTip1.SetToolTip(Me.VCOPnBox, resources.GetString("VCOPnBox.ToolTip"))
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        Me.ToolTip1.SetToolTip(Me.Label66, resources.GetString("Label66.ToolTip"))
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        Me.ToolTip1.SetToolTip(Me.Label67, resources.GetString("Label67.ToolTip"))
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.VCO1fBox)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        Me.ToolTip1.SetToolTip(Me.Label65, resources.GetString("Label65.ToolTip"))
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        Me.ToolTip1.SetToolTip(Me.Label64, resources.GetString("Label64.ToolTip"))
        '
        'VCO1fBox
        '
        resources.ApplyResources(Me.VCO1fBox, "VCO1fBox")
        Me.VCO1fBox.Name = "VCO1fBox"
        Me.ToolTipCP.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip1"))
        '
        'VCONoiseCheckBox
        '
        resources.ApplyResources(Me.VCONoiseCheckBox, "VCONoiseCheckBox")
        Me.VCONoiseCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VCONoiseCheckBox.Name = "VCONoiseCheckBox"
        Me.ToolTip1.SetToolTip(Me.VCONoiseCheckBox, resources.GetString("VCONoiseCheckBox.ToolTip"))
        Me.VCONoiseCheckBox.UseVisualStyleBackColor = True
        '
        'VCONoiseFloorBox
        '
        resources.ApplyResources(Me.VCONoiseFloorBox, "VCONoiseFloorBox")
        Me.VCONoiseFloorBox.Name = "VCONoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.VCONoiseFloorBox, resources.GetString("VCONoiseFloorBox.ToolTip"))
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        Me.ToolTip1.SetToolTip(Me.Label68, resources.GetString("Label68.ToolTip"))
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        Me.ToolTip1.SetToolTip(Me.Label69, resources.GetString("Label69.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Controls.Add(Me.SuggestButton)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.GroupBox40)
        Me.TabPage1.Controls.Add(Me.GroupBox39)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Name = "TabPage1"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.M0DsgnBox)
        Me.GroupBox40.Controls.Add(Me.Label113)
        Me.GroupBox40.Controls.Add(Me.Label112)
        Me.GroupBox40.Controls.Add(Me.Label106)
        Me.GroupBox40.Controls.Add(Me.M4DsgnBox)
        Me.GroupBox40.Controls.Add(Me.M3DsgnBox)
        Me.GroupBox40.Controls.Add(Me.M2DsgnBox)
        Me.GroupBox40.Controls.Add(Me.M1DsgnBox)
        Me.GroupBox40.Controls.Add(Me.Label105)
        Me.GroupBox40.Controls.Add(Me.M4DsgnLockBox)
        Me.GroupBox40.Controls.Add(Me.M0DsgnLockBox)
        Me.GroupBox40.Controls.Add(Me.Label86)
        Me.GroupBox40.Controls.Add(Me.M3DsgnLockBox)
        Me.GroupBox40.Controls.Add(Me.M1DsgnLockBox)
        Me.GroupBox40.Controls.Add(Me.M2DsgnLockBox)
        resources.ApplyResources(Me.GroupBox40, "GroupBox40")
        Me.GroupBox40.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.TabStop = False
        '
        'M0DsgnBox
        '
        Me.M0DsgnBox.DropDownWidth = 68
        resources.ApplyResources(Me.M0DsgnBox, "M0DsgnBox")
        Me.M0DsgnBox.Items.AddRange(New Object() {resources.GetString("M0DsgnBox.Items")})
        Me.M0DsgnBox.Name = "M0DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M0DsgnBox, resources.GetString("M0DsgnBox.ToolTip"))
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label113.Name = "Label113"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label112.Name = "Label112"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Name = "Label106"
        '
        'M4DsgnBox
        '
        Me.M4DsgnBox.DropDownWidth = 68
        resources.ApplyResources(Me.M4DsgnBox, "M4DsgnBox")
        Me.M4DsgnBox.Items.AddRange(New Object() {resources.GetString("M4DsgnBox.Items")})
        Me.M4DsgnBox.Name = "M4DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M4DsgnBox, resources.GetString("M4DsgnBox.ToolTip"))
        '
        'M3DsgnBox
        '
        Me.M3DsgnBox.DropDownWidth = 68
        resources.ApplyResources(Me.M3DsgnBox, "M3DsgnBox")
        Me.M3DsgnBox.Items.AddRange(New Object() {resources.GetString("M3DsgnBox.Items")})
        Me.M3DsgnBox.Name = "M3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M3DsgnBox, resources.GetString("M3DsgnBox.ToolTip"))
        '
        'M2DsgnBox
        '
        Me.M2DsgnBox.DropDownWidth = 68
        resources.ApplyResources(Me.M2DsgnBox, "M2DsgnBox")
        Me.M2DsgnBox.Items.AddRange(New Object() {resources.GetString("M2DsgnBox.Items")})
        Me.M2DsgnBox.Name = "M2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M2DsgnBox, resources.GetString("M2DsgnBox.ToolTip"))
        '
        'M1DsgnBox
        '
        Me.M1DsgnBox.DropDownWidth = 68
        resources.ApplyResources(Me.M1DsgnBox, "M1DsgnBox")
        Me.M1DsgnBox.Items.AddRange(New Object() {resources.GetString("M1DsgnBox.Items")})
        Me.M1DsgnBox.Name = "M1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.M1DsgnBox, resources.GetString("M1DsgnBox.ToolTip"))
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Name = "Label105"
        '
        'M4DsgnLockBox
        '
        resources.ApplyResources(Me.M4DsgnLockBox, "M4DsgnLockBox")
        Me.M4DsgnLockBox.Name = "M4DsgnLockBox"
        Me.M4DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M4DsgnLockBox, resources.GetString("M4DsgnLockBox.ToolTip"))
        Me.M4DsgnLockBox.UseVisualStyleBackColor = True
        '
        'M0DsgnLockBox
        '
        resources.ApplyResources(Me.M0DsgnLockBox, "M0DsgnLockBox")
        Me.M0DsgnLockBox.Name = "M0DsgnLockBox"
        Me.M0DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M0DsgnLockBox, resources.GetString("M0DsgnLockBox.ToolTip"))
        Me.M0DsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Name = "Label86"
        '
        'M3DsgnLockBox
        '
        resources.ApplyResources(Me.M3DsgnLockBox, "M3DsgnLockBox")
        Me.M3DsgnLockBox.Name = "M3DsgnLockBox"
        Me.M3DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M3DsgnLockBox, resources.GetString("M3DsgnLockBox.ToolTip"))
        Me.M3DsgnLockBox.UseVisualStyleBackColor = True
        '
        'M1DsgnLockBox
        '
        resources.ApplyResources(Me.M1DsgnLockBox, "M1DsgnLockBox")
        Me.M1DsgnLockBox.Name = "M1DsgnLockBox"
        Me.M1DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M1DsgnLockBox, resources.GetString("M1DsgnLockBox.ToolTip"))
        Me.M1DsgnLockBox.UseVisualStyleBackColor = True
        '
        'M2DsgnLockBox
        '
        resources.ApplyResources(Me.M2DsgnLockBox, "M2DsgnLockBox")
        Me.M2DsgnLockBox.Name = "M2DsgnLockBox"
        Me.M2DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.M2DsgnLockBox, resources.GetString("M2DsgnLockBox.ToolTip"))
        Me.M2DsgnLockBox.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.RDsgnBox)
        Me.GroupBox39.Controls.Add(Me.RDsgnLockBox)
        Me.GroupBox39.Controls.Add(Me.Label27)
        Me.GroupBox39.Controls.Add(Me.NDsgnBox)
        Me.GroupBox39.Controls.Add(Me.NDsgnLockBox)
        Me.GroupBox39.Controls.Add(Me.Label29)
        resources.ApplyResources(Me.GroupBox39, "GroupBox39")
        Me.GroupBox39.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.TabStop = False
        '
        'RDsgnBox
        '
        resources.ApplyResources(Me.RDsgnBox, "RDsgnBox")
        Me.RDsgnBox.Name = "RDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RDsgnBox, resources.GetString("RDsgnBox.ToolTip"))
    End Sub
End Class
