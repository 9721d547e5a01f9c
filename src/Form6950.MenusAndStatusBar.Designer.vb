Partial Class Form6950
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMenusAndStatusBar()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6950))
        Me.TextBox102.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox102, "TextBox102")
        Me.TextBox102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.ReadOnly = True
        Me.TextBox102.TabStop = False
        Me.TextBox103.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox103.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox103, "TextBox103")
        Me.TextBox103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.ReadOnly = True
        Me.TextBox103.TabStop = False
        Me.TextBox104.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox104.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox104, "TextBox104")
        Me.TextBox104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.ReadOnly = True
        Me.TextBox104.TabStop = False
        Me.TextBox105.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox105.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox105, "TextBox105")
        Me.TextBox105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.ReadOnly = True
        Me.TextBox105.TabStop = False
        Me.TextBox106.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox106.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox106, "TextBox106")
        Me.TextBox106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.ReadOnly = True
        Me.TextBox106.TabStop = False
        Me.TextBox107.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox107.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox107, "TextBox107")
        Me.TextBox107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.ReadOnly = True
        Me.TextBox107.TabStop = False
        '
        'WrAllHiddenButton
        '
        resources.ApplyResources(Me.WrAllHiddenButton, "WrAllHiddenButton")
        Me.WrAllHiddenButton.Image = Global.CALTEZA.My.Resources.Resources.write_chip
        Me.WrAllHiddenButton.Name = "WrAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.WrAllHiddenButton, resources.GetString("WrAllHiddenButton.ToolTip"))
        Me.WrAllHiddenButton.UseVisualStyleBackColor = True
        '
        'RdAllHiddenButton
        '
        resources.ApplyResources(Me.RdAllHiddenButton, "RdAllHiddenButton")
        Me.RdAllHiddenButton.Image = Global.CALTEZA.My.Resources.Resources.read_chip
        Me.RdAllHiddenButton.Name = "RdAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.RdAllHiddenButton, resources.GetString("RdAllHiddenButton.ToolTip"))
        Me.RdAllHiddenButton.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Wr20Button)
        Me.GroupBox8.Controls.Add(Me.Rd20Button)
        Me.GroupBox8.Controls.Add(Me.TBR20)
        Me.GroupBox8.Controls.Add(Me.TextBox116)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.TextBox117)
        Me.GroupBox8.Controls.Add(Me.Wr21Button)
        Me.GroupBox8.Controls.Add(Me.TextBox138)
        Me.GroupBox8.Controls.Add(Me.Rd21Button)
        Me.GroupBox8.Controls.Add(Me.TBR21)
        Me.GroupBox8.Controls.Add(Me.TextBox140)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Wr20Button
        '
        resources.ApplyResources(Me.Wr20Button, "Wr20Button")
        Me.Wr20Button.Name = "Wr20Button"
        Me.Wr20Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr20Button, resources.GetString("Wr20Button.ToolTip"))
        Me.Wr20Button.UseVisualStyleBackColor = True
        '
        'Rd20Button
        '
        resources.ApplyResources(Me.Rd20Button, "Rd20Button")
        Me.Rd20Button.Name = "Rd20Button"
        Me.Rd20Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd20Button, resources.GetString("Rd20Button.ToolTip"))
        Me.Rd20Button.UseVisualStyleBackColor = True
        '
        'TBR20
        '
        resources.ApplyResources(Me.TBR20, "TBR20")
        Me.TBR20.Name = "TBR20"
        Me.ToolTip1.SetToolTip(Me.TBR20, resources.GetString("TBR20.ToolTip"))
        '
        'TextBox116
        '
        Me.TextBox116.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox116, "TextBox116")
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.ReadOnly = True
        Me.TextBox116.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.HiddenDecButton)
        Me.GroupBox9.Controls.Add(Me.HiddenHexButton)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'HiddenDecButton
        '
        resources.ApplyResources(Me.HiddenDecButton, "HiddenDecButton")
        Me.HiddenDecButton.Name = "HiddenDecButton"
        Me.HiddenDecButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HiddenDecButton, resources.GetString("HiddenDecButton.ToolTip"))
        Me.HiddenDecButton.UseVisualStyleBackColor = True
        '
        'HiddenHexButton
        '
        resources.ApplyResources(Me.HiddenHexButton, "HiddenHexButton")
        Me.HiddenHexButton.Checked = True
        Me.HiddenHexButton.Name = "HiddenHexButton"
        Me.HiddenHexButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HiddenHexButton, resources.GetString("HiddenHexButton.ToolTip"))
        Me.HiddenHexButton.UseVisualStyleBackColor = True
        '
        'TextBox117
        '
        Me.TextBox117.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox117, "TextBox117")
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.ReadOnly = True
        Me.TextBox117.TabStop = False
        '
        'Wr21Button
        '
        resources.ApplyResources(Me.Wr21Button, "Wr21Button")
        Me.Wr21Button.Name = "Wr21Button"
        Me.Wr21Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr21Button, resources.GetString("Wr21Button.ToolTip"))
        Me.Wr21Button.UseVisualStyleBackColor = True
        '
        'TextBox138
        '
        Me.TextBox138.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox138, "TextBox138")
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.ReadOnly = True
        Me.TextBox138.TabStop = False
        '
        'Rd21Button
        '
        resources.ApplyResources(Me.Rd21Button, "Rd21Button")
        Me.Rd21Button.Name = "Rd21Button"
        Me.Rd21Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd21Button, resources.GetString("Rd21Button.ToolTip"))
        Me.Rd21Button.UseVisualStyleBackColor = True
        '
        'TBR21
        '
        resources.ApplyResources(Me.TBR21, "TBR21")
        Me.TBR21.Name = "TBR21"
        Me.ToolTip1.SetToolTip(Me.TBR21, resources.GetString("TBR21.ToolTip"))
        '
        'TextBox140
        '
        Me.TextBox140.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox140, "TextBox140")
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.ReadOnly = True
        Me.TextBox140.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripPartLabel, Me.ToolStripCommLabel, Me.ToolStrip590DropDown, Me.ToolStripStatusText})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.SizingGrip = False
        '
        'ToolStripPartLabel
        '
        Me.ToolStripPartLabel.Name = "ToolStripPartLabel"
        resources.ApplyResources(Me.ToolStripPartLabel, "ToolStripPartLabel")
        '
        'ToolStripCommLabel
        '
        Me.ToolStripCommLabel.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        resources.ApplyResources(Me.ToolStripCommLabel, "ToolStripCommLabel")
        Me.ToolStripCommLabel.Name = "ToolStripCommLabel"
        '
        'ToolStrip590DropDown
        '
        Me.ToolStrip590DropDown.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip590DropDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStrip590DropDown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DC590MenuItem0, Me.DC590MenuItem1, Me.DC590MenuItem2, Me.DC590MenuItem3})
        resources.ApplyResources(Me.ToolStrip590DropDown, "ToolStrip590DropDown")
        Me.ToolStrip590DropDown.Name = "ToolStrip590DropDown"
        '
        'DC590MenuItem0
        '
        Me.DC590MenuItem0.Name = "DC590MenuItem0"
        resources.ApplyResources(Me.DC590MenuItem0, "DC590MenuItem0")
        '
        'DC590MenuItem1
        '
        Me.DC590MenuItem1.Name = "DC590MenuItem1"
        resources.ApplyResources(Me.DC590MenuItem1, "DC590MenuItem1")
        '
        'DC590MenuItem2
        '
        Me.DC590MenuItem2.Name = "DC590MenuItem2"
        resources.ApplyResources(Me.DC590MenuItem2, "DC590MenuItem2")
        '
        'DC590MenuItem3
        '
        Me.DC590MenuItem3.Name = "DC590MenuItem3"
        resources.ApplyResources(Me.DC590MenuItem3, "DC590MenuItem3")
        '
        'ToolStripStatusText
        '
        Me.ToolStripStatusText.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusText.Name = "ToolStripStatusText"
        resources.ApplyResources(Me.ToolStripStatusText, "ToolStripStatusText")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.CommunicationToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveSettingsToolStripMenuItem, Me.LoadSettingsToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ExportRegsMenuItem, Me.PrintOptionsMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintFormToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'SaveSettingsToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveSettingsToolStripMenuItem, "SaveSettingsToolStripMenuItem")
        Me.SaveSettingsToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.disk
        Me.SaveSettingsToolStripMenuItem.Name = "SaveSettingsToolStripMenuItem"
        '
        'LoadSettingsToolStripMenuItem
        '
        Me.LoadSettingsToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.folder
        Me.LoadSettingsToolStripMenuItem.Name = "LoadSettingsToolStripMenuItem"
        resources.ApplyResources(Me.LoadSettingsToolStripMenuItem, "LoadSettingsToolStripMenuItem")
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportRefNoiseToolStripMenuItem, Me.ImportVCONoiseToolStripMenuItem})
        Me.ImportToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.down
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        resources.ApplyResources(Me.ImportToolStripMenuItem, "ImportToolStripMenuItem")
        '
        'ImportRefNoiseToolStripMenuItem
        '
        Me.ImportRefNoiseToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.graph_trace
        Me.ImportRefNoiseToolStripMenuItem.Name = "ImportRefNoiseToolStripMenuItem"
        resources.ApplyResources(Me.ImportRefNoiseToolStripMenuItem, "ImportRefNoiseToolStripMenuItem")
        '
        'ImportVCONoiseToolStripMenuItem
        '
        Me.ImportVCONoiseToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.graph_trace
        Me.ImportVCONoiseToolStripMenuItem.Name = "ImportVCONoiseToolStripMenuItem"
        resources.ApplyResources(Me.ImportVCONoiseToolStripMenuItem, "ImportVCONoiseToolStripMenuItem")
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportRefNoiseToolStripMenuItem, Me.ExportVCONoiseToolStripMenuItem, Me.ExportTotalNoiseToolStripMenuItem})
        Me.ExportToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.up
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        resources.ApplyResources(Me.ExportToolStripMenuItem, "ExportToolStripMenuItem")
        '
        'ExportRefNoiseToolStripMenuItem
        '
        Me.ExportRefNoiseToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.graph_trace
        Me.ExportRefNoiseToolStripMenuItem.Name = "ExportRefNoiseToolStripMenuItem"
        resources.ApplyResources(Me.ExportRefNoiseToolStripMenuItem, "ExportRefNoiseToolStripMenuItem")
        '
        'ExportVCONoiseToolStripMenuItem
        '
        Me.ExportVCONoiseToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.graph_trace
        Me.ExportVCONoiseToolStripMenuItem.Name = "ExportVCONoiseToolStripMenuItem"
        resources.ApplyResources(Me.ExportVCONoiseToolStripMenuItem, "ExportVCONoiseToolStripMenuItem")
        '
        'ExportTotalNoiseToolStripMenuItem
        '
        Me.ExportTotalNoiseToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.graph_trace
        Me.ExportTotalNoiseToolStripMenuItem.Name = "ExportTotalNoiseToolStripMenuItem"
        resources.ApplyResources(Me.ExportTotalNoiseToolStripMenuItem, "ExportTotalNoiseToolStripMenuItem")
        '
        'PrintOptionsMenuItem
        '
        Me.PrintOptionsMenuItem.Image = Global.CALTEZA.My.Resources.Resources.shape_ungroup
        Me.PrintOptionsMenuItem.Name = "PrintOptionsMenuItem"
        resources.ApplyResources(Me.PrintOptionsMenuItem, "PrintOptionsMenuItem")
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.picture
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        resources.ApplyResources(Me.PrintPreviewToolStripMenuItem, "PrintPreviewToolStripMenuItem")
        '
        'PrintFormToolStripMenuItem
        '
        Me.PrintFormToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.printer
        Me.PrintFormToolStripMenuItem.Name = "PrintFormToolStripMenuItem"
        resources.ApplyResources(Me.PrintFormToolStripMenuItem, "PrintFormToolStripMenuItem")
        '
        'ExportRegsMenuItem
        '
        resources.ApplyResources(Me.ExportRegsMenuItem, "ExportRegsMenuItem")
        Me.ExportRegsMenuItem.Image = Global.CALTEZA.My.Resources.Resources.wrtregs
        Me.ExportRegsMenuItem.Name = "ExportRegsMenuItem"
        '
        'CommunicationToolStripMenuItem
        '
        Me.CommunicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableToolStripMenuItem, Me.DisableToolStripMenuItem})
        Me.CommunicationToolStripMenuItem.Name = "CommunicationToolStripMenuItem"
        resources.ApplyResources(Me.CommunicationToolStripMenuItem, "CommunicationToolStripMenuItem")
        '
        'EnableToolStripMenuItem
        '
        Me.EnableToolStripMenuItem.Checked = True
        Me.EnableToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableToolStripMenuItem.Name = "EnableToolStripMenuItem"
        resources.ApplyResources(Me.EnableToolStripMenuItem, "EnableToolStripMenuItem")
        '
        'DisableToolStripMenuItem
        '
        Me.DisableToolStripMenuItem.Name = "DisableToolStripMenuItem"
        resources.ApplyResources(Me.DisableToolStripMenuItem, "DisableToolStripMenuItem")
        '
        'OptionsToolStripMenuItem
        '
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        Me.OptionsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyLoopToSysMenuItem, Me.CopySysToLoopMenuItem, Me.CopyPlotMenuItem, Me.CopyTimePlotMenuItem, Me.RecommendBWToolStripMenuItem, Me.EnableAlertsToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        '
        'CopyLoopToSysMenuItem
        '
        Me.CopyLoopToSysMenuItem.Image = Global.CALTEZA.My.Resources.Resources.arrow_large_left
        Me.CopyLoopToSysMenuItem.Name = "CopyLoopToSysMenuItem"
        resources.ApplyResources(Me.CopyLoopToSysMenuItem, "CopyLoopToSysMenuItem")
        '
        'CopySysToLoopMenuItem
        '
        resources.ApplyResources(Me.CopySysToLoopMenuItem, "CopySysToLoopMenuItem")
        Me.CopySysToLoopMenuItem.Image = Global.CALTEZA.My.Resources.Resources.arrow_large_right
        Me.CopySysToLoopMenuItem.Name = "CopySysToLoopMenuItem"
        '
        'CopyPlotMenuItem
        '
        Me.CopyPlotMenuItem.Image = Global.CALTEZA.My.Resources.Resources.camera
        Me.CopyPlotMenuItem.Name = "CopyPlotMenuItem"
        resources.ApplyResources(Me.CopyPlotMenuItem, "CopyPlotMenuItem")
        '
        'CopyTimePlotMenuItem
        '
        Me.CopyTimePlotMenuItem.Image = Global.CALTEZA.My.Resources.Resources.camera
        Me.CopyTimePlotMenuItem.Name = "CopyTimePlotMenuItem"
        resources.ApplyResources(Me.CopyTimePlotMenuItem, "CopyTimePlotMenuItem")
        '
        'RecommendBWToolStripMenuItem
        '
        Me.RecommendBWToolStripMenuItem.CheckOnClick = True
        Me.RecommendBWToolStripMenuItem.Name = "RecommendBWToolStripMenuItem"
        resources.ApplyResources(Me.RecommendBWToolStripMenuItem, "RecommendBWToolStripMenuItem")
        '
        'EnableAlertsToolStripMenuItem
        '
        Me.EnableAlertsToolStripMenuItem.CheckOnClick = True
        Me.EnableAlertsToolStripMenuItem.Name = "EnableAlertsToolStripMenuItem"
        resources.ApplyResources(Me.EnableAlertsToolStripMenuItem, "EnableAlertsToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CALTEZAQSGMenuItem, Me.TroubleshootMenuItem, Me.HelpMenuItem, Me.UpdateToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'CALTEZAQSGMenuItem
        '
        Me.CALTEZAQSGMenuItem.Image = Global.CALTEZA.My.Resources.Resources.linear
        Me.CALTEZAQSGMenuItem.Name = "CALTEZAQSGMenuItem"
        resources.ApplyResources(Me.CALTEZAQSGMenuItem, "CALTEZAQSGMenuItem")
        '
        'TroubleshootMenuItem
        '
        Me.TroubleshootMenuItem.Image = Global.CALTEZA.My.Resources.Resources.wand
        Me.TroubleshootMenuItem.Name = "TroubleshootMenuItem"
        resources.ApplyResources(Me.TroubleshootMenuItem, "TroubleshootMenuItem")
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = Global.CALTEZA.My.Resources.Resources.help
        Me.HelpMenuItem.Name = "HelpMenuItem"
        resources.ApplyResources(Me.HelpMenuItem, "HelpMenuItem")
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.web
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        resources.ApplyResources(Me.UpdateToolStripMenuItem, "UpdateToolStripMenuItem")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = Global.CALTEZA.My.Resources.Resources.information
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "design1"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "design1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.AutoPopDelay = 12000
        Me.ToolTip1.InitialDelay = 600
        Me.ToolTip1.ReshowDelay = 300
        Me.ToolTip1.StripAmpersands = True
        Me.ToolTip1.UseFading = False
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "ClockWizardImage"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolTipCP
        '
        Me.ToolTipCP.Active = False
        Me.ToolTipCP.AutomaticDelay = 100000
        Me.ToolTipCP.AutoPopDelay = 100000
        Me.ToolTipCP.InitialDelay = 100000
        Me.ToolTipCP.IsBalloon = True
        Me.ToolTipCP.ReshowDelay = 100000
        Me.ToolTipCP.ToolTipTitle = "ALERT!"
        Me.ToolTipCP.UseAnimation = False
        Me.ToolTipCP.UseFading = False
        '
        'ToolTipCPActive
        '
        Me.ToolTipCPActive.Active = False
        Me.ToolTipCPActive.AutomaticDelay = 100
        Me.ToolTipCPActive.AutoPopDelay = 4000
        Me.ToolTipCPActive.ForeColor = System.Drawing.Color.Maroon
        Me.ToolTipCPActive.InitialDelay = 500
        Me.ToolTipCPActive.IsBalloon = True
        Me.ToolTipCPActive.ReshowDelay = 200
        Me.ToolTipCPActive.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.ToolTipCPActive.ToolTipTitle = " ALERT!"
        Me.ToolTipCPActive.UseAnimation = False
        Me.ToolTipCPActive.UseFading = False
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem2
        '
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'ToolStripMenuItem3
        '
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        Me.ToolStripMenuItem3.Checked = True
        Me.ToolStripMenuItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'ToolStripMenuItem4
        '
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        Me.ToolStripMenuItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "noiseData"
        resources.ApplyResources(Me.OpenFileDialog2, "OpenFileDialog2")
        Me.OpenFileDialog2.SupportMultiDottedExtensions = True
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.FileName = "noiseData"
        resources.ApplyResources(Me.SaveFileDialog2, "SaveFileDialog2")
        Me.SaveFileDialog2.SupportMultiDottedExtensions = True
        '
        'SaveFileDialog3
        '
        Me.SaveFileDialog3.FileName = "regVals"
        resources.ApplyResources(Me.SaveFileDialog3, "SaveFileDialog3")
        Me.SaveFileDialog3.SupportMultiDottedExtensions = True
        '
        'Form6950
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MainTabControl)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form6950"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.MainTabControl.ResumeLayout(False)
        Me.SystemTabPage.ResumeLayout(False)
        Me.SystemTabPage.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ALCGroupBox.ResumeLayout(False)
        Me.ALCGroupBox.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.LockDetGroupBox.ResumeLayout(False)
        Me.LockDetGroupBox.PerformLayout()
        Me.CPFuncsGroupBox.ResumeLayout(False)
        Me.CPFuncsGroupBox.PerformLayout()
        Me.CPGroupBox.ResumeLayout(False)
        Me.CPGroupBox.PerformLayout()
        Me.PowerGroupBox.ResumeLayout(False)
        Me.PowerGroupBox.PerformLayout()
        Me.StatusGroupBox.ResumeLayout(False)
        Me.StatusGroupBox.PerformLayout()
        Me.PFDGroupBox.ResumeLayout(False)
        Me.PFDGroupBox.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.RefGroupBox.ResumeLayout(False)
        Me.RefGroupBox.PerformLayout()
        Me.LoopTabPage.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.LoopDesignSimTab.ResumeLayout(False)
        Me.DesignTabPage.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.DesignTabControl.ResumeLayout(False)
        Me.FreqTabPage.ResumeLayout(False)
        Me.FreqTabPage.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.SyncTabPage.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.SyncOut4GroupBox.ResumeLayout(False)
        Me.SyncOut4GroupBox.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.RefTabPage.ResumeLayout(False)
        Me.RefTabPage.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.VCOParamsTabPage.ResumeLayout(False)
        Me.VCOParamsTabPage.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.VCOLmTabPage.ResumeLayout(False)
        Me.VCOLmTabPage.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.SimTabPage.ResumeLayout(False)
        Me.SimTabPage.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.OutputGroupBox.ResumeLayout(False)
        Me.OutputGroupBox.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.plotChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScopeTabPage.ResumeLayout(False)
        CType(Me.oscChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.RegisterTabPage.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.HexDecGroupBox.ResumeLayout(False)
        Me.HexDecGroupBox.PerformLayout()
        Me.HiddenTabPage.ResumeLayout(False)
        Me.HiddenTabPage.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
