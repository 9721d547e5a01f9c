Partial Class Form6950
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeRegisterBitGroup()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6950))
		Me.GroupBox12.Controls.Add(BB036)
		Me.GroupBox12.Controls.Add(BB035)
		Me.GroupBox12.Controls.Add(BB034)
		Me.GroupBox12.Controls.Add(BB033)
		Me.GroupBox12.Controls.Add(BB032)
		Me.GroupBox12.Controls.Add(BB166)
		Me.GroupBox12.Controls.Add(BB156)
		Me.GroupBox12.Controls.Add(BB116)
		Me.GroupBox12.Controls.Add(BB136)
		Me.GroupBox12.Controls.Add(BB0F6)
		Me.GroupBox12.Controls.Add(BB146)
		Me.GroupBox12.Controls.Add(BB106)
		Me.GroupBox12.Controls.Add(BB126)
		Me.GroupBox12.Controls.Add(BB0E6)
		Me.GroupBox12.Controls.Add(BB0D6)
		Me.GroupBox12.Controls.Add(BB0C6)
		Me.GroupBox12.Controls.Add(BB0B6)
		Me.GroupBox12.Controls.Add(BB167)
		Me.GroupBox12.Controls.Add(BB157)
		Me.GroupBox12.Controls.Add(BB117)
		Me.GroupBox12.Controls.Add(BB137)
		Me.GroupBox12.Controls.Add(BB164)
		Me.GroupBox12.Controls.Add(BB0F7)
		Me.GroupBox12.Controls.Add(BB154)
		Me.GroupBox12.Controls.Add(BB114)
		Me.GroupBox12.Controls.Add(BB134)
		Me.GroupBox12.Controls.Add(BB0F4)
		Me.GroupBox12.Controls.Add(BB147)
		Me.GroupBox12.Controls.Add(BB107)
		Me.GroupBox12.Controls.Add(BB144)
		Me.GroupBox12.Controls.Add(BB104)
		Me.GroupBox12.Controls.Add(BB127)
		Me.GroupBox12.Controls.Add(BB124)
		Me.GroupBox12.Controls.Add(BB0E7)
		Me.GroupBox12.Controls.Add(BB165)
		Me.GroupBox12.Controls.Add(BB0E4)
		Me.GroupBox12.Controls.Add(BB155)
		Me.GroupBox12.Controls.Add(BB0D7)
		Me.GroupBox12.Controls.Add(BB115)
		Me.GroupBox12.Controls.Add(BB135)
		Me.GroupBox12.Controls.Add(BB0D4)
		Me.GroupBox12.Controls.Add(BB145)
		Me.GroupBox12.Controls.Add(BB0F5)
		Me.GroupBox12.Controls.Add(BB105)
		Me.GroupBox12.Controls.Add(BB125)
		Me.GroupBox12.Controls.Add(BB0C7)
		Me.GroupBox12.Controls.Add(BB0E5)
		Me.GroupBox12.Controls.Add(BB0C4)
		Me.GroupBox12.Controls.Add(BB0D5)
		Me.GroupBox12.Controls.Add(BB0B7)
		Me.GroupBox12.Controls.Add(BB0C5)
		Me.GroupBox12.Controls.Add(BB0B4)
		Me.GroupBox12.Controls.Add(BB0B5)
		Me.GroupBox12.Controls.Add(BB0A6)
		Me.GroupBox12.Controls.Add(BB0A7)
		Me.GroupBox12.Controls.Add(BB0A4)
		Me.GroupBox12.Controls.Add(BB0A5)
		Me.GroupBox12.Controls.Add(BB0A2)
		Me.GroupBox12.Controls.Add(BB0A3)
		Me.GroupBox12.Controls.Add(BB0A0)
		Me.GroupBox12.Controls.Add(BB0A1)
		Me.GroupBox12.Controls.Add(BB096)
		Me.GroupBox12.Controls.Add(BB097)
		Me.GroupBox12.Controls.Add(BB094)
		Me.GroupBox12.Controls.Add(BB095)
		Me.GroupBox12.Controls.Add(BB092)
		Me.GroupBox12.Controls.Add(BB093)
		Me.GroupBox12.Controls.Add(BB090)
		Me.GroupBox12.Controls.Add(BB091)
		Me.GroupBox12.Controls.Add(BB086)
		Me.GroupBox12.Controls.Add(BB087)
		Me.GroupBox12.Controls.Add(BB084)
		Me.GroupBox12.Controls.Add(BB085)
		Me.GroupBox12.Controls.Add(BB082)
		Me.GroupBox12.Controls.Add(BB083)
		Me.GroupBox12.Controls.Add(BB080)
		Me.GroupBox12.Controls.Add(BB081)
		Me.GroupBox12.Controls.Add(BB070)
		Me.GroupBox12.Controls.Add(BB050)
		Me.GroupBox12.Controls.Add(BB030)
		Me.GroupBox12.Controls.Add(BB031)
		Me.GroupBox12.Controls.Add(BB016)
		Me.GroupBox12.Controls.Add(BB017)
		Me.GroupBox12.Controls.Add(BB014)
		Me.GroupBox12.Controls.Add(BB015)
		Me.GroupBox12.Controls.Add(BB012)
		Me.GroupBox12.Controls.Add(BB013)
		Me.GroupBox12.Controls.Add(BB010)
		Me.GroupBox12.Controls.Add(BB011)
		Me.GroupBox12.Controls.Add(BB006)
		Me.GroupBox12.Controls.Add(BB007)
		Me.GroupBox12.Controls.Add(BB004)
		Me.GroupBox12.Controls.Add(BB005)
		Me.GroupBox12.Controls.Add(BB002)
		Me.GroupBox12.Controls.Add(BB003)
		Me.GroupBox12.Controls.Add(BB000)
		Me.GroupBox12.Controls.Add(BB001)
		Me.GroupBox12.Controls.Add(TextBox13)
		Me.GroupBox12.Controls.Add(TextBox14)
		Me.GroupBox12.Controls.Add(TextBox16)
		Me.GroupBox12.Controls.Add(TextBox18)
		Me.GroupBox12.Controls.Add(TextBox20)
		Me.GroupBox12.Controls.Add(TextBox22)
		Me.GroupBox12.Controls.Add(TextBox24)
		Me.GroupBox12.Controls.Add(TextBox26)
		Me.GroupBox12.Controls.Add(BB026)
		Me.GroupBox12.Controls.Add(BB027)
		Me.GroupBox12.Controls.Add(BB024)
		Me.GroupBox12.Controls.Add(BB025)
		Me.GroupBox12.Controls.Add(BB022)
		Me.GroupBox12.Controls.Add(BB023)
		Me.GroupBox12.Controls.Add(BB020)
		Me.GroupBox12.Controls.Add(BB021)
		resources.ApplyResources(Me.GroupBox12, "GroupBox12")
		Me.GroupBox12.Name = "GroupBox12"
		Me.GroupBox12.TabStop = False
		Me.BB161.BackColor = System.Drawing.SystemColors.Control
		Me.BB161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB161.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB161, "BB161")
		Me.BB161.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB161.Name = "BB161"
		Me.BB161.ReadOnly = True
		Me.BB161.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB161, resources.GetString("BB161.ToolTip"))
		Me.BB151.BackColor = System.Drawing.SystemColors.Control
		Me.BB151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB151.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB151, "BB151")
		Me.BB151.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB151.Name = "BB151"
		Me.BB151.ReadOnly = True
		Me.BB151.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB151, resources.GetString("BB151.ToolTip"))
		Me.BB111.BackColor = System.Drawing.SystemColors.Control
		Me.BB111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB111.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB111, "BB111")
		Me.BB111.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB111.Name = "BB111"
		Me.BB111.ReadOnly = True
		Me.BB111.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB111, resources.GetString("BB111.ToolTip"))
		Me.BB131.BackColor = System.Drawing.SystemColors.Control
		Me.BB131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB131.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB131, "BB131")
		Me.BB131.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB131.Name = "BB131"
		Me.BB131.ReadOnly = True
		Me.BB131.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB131, resources.GetString("BB131.ToolTip"))
		Me.BB0F1.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F1, "BB0F1")
		Me.BB0F1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F1.Name = "BB0F1"
		Me.BB0F1.ReadOnly = True
		Me.BB0F1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0F1, resources.GetString("BB0F1.ToolTip"))
		Me.BB141.BackColor = System.Drawing.SystemColors.Control
		Me.BB141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB141.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB141, "BB141")
		Me.BB141.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB141.Name = "BB141"
		Me.BB141.ReadOnly = True
		Me.BB141.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB141, resources.GetString("BB141.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB141, resources.GetString("BB141.ToolTip1"))
		Me.BB101.BackColor = System.Drawing.SystemColors.Control
		Me.BB101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB101.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB101, "BB101")
		Me.BB101.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB101.Name = "BB101"
		Me.BB101.ReadOnly = True
		Me.BB101.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB101, resources.GetString("BB101.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB101, resources.GetString("BB101.ToolTip1"))
		Me.BB121.BackColor = System.Drawing.SystemColors.Control
		Me.BB121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB121.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB121, "BB121")
		Me.BB121.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB121.Name = "BB121"
		Me.BB121.ReadOnly = True
		Me.BB121.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB121, resources.GetString("BB121.ToolTip"))
		Me.BB0E1.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E1, "BB0E1")
		Me.BB0E1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E1.Name = "BB0E1"
		Me.BB0E1.ReadOnly = True
		Me.BB0E1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0E1, resources.GetString("BB0E1.ToolTip"))
		Me.BB0D1.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D1, "BB0D1")
		Me.BB0D1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D1.Name = "BB0D1"
		Me.BB0D1.ReadOnly = True
		Me.BB0D1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0D1, resources.GetString("BB0D1.ToolTip"))
		Me.BB0C1.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C1, "BB0C1")
		Me.BB0C1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C1.Name = "BB0C1"
		Me.BB0C1.ReadOnly = True
		Me.BB0C1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0C1, resources.GetString("BB0C1.ToolTip"))
		Me.BB0B1.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B1.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B1, "BB0B1")
		Me.BB0B1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B1.Name = "BB0B1"
		Me.BB0B1.ReadOnly = True
		Me.BB0B1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0B1, resources.GetString("BB0B1.ToolTip"))
		Me.BB163.BackColor = System.Drawing.SystemColors.Control
		Me.BB163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB163.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB163, "BB163")
		Me.BB163.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB163.Name = "BB163"
		Me.BB163.ReadOnly = True
		Me.BB163.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB163, resources.GetString("BB163.ToolTip"))
		Me.BB153.BackColor = System.Drawing.SystemColors.Control
		Me.BB153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB153.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB153, "BB153")
		Me.BB153.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB153.Name = "BB153"
		Me.BB153.ReadOnly = True
		Me.BB153.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB153, resources.GetString("BB153.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB153, resources.GetString("BB153.ToolTip1"))
		Me.BB113.BackColor = System.Drawing.SystemColors.Control
		Me.BB113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB113.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB113, "BB113")
		Me.BB113.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB113.Name = "BB113"
		Me.BB113.ReadOnly = True
		Me.BB113.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB113, resources.GetString("BB113.ToolTip"))
		Me.BB133.BackColor = System.Drawing.SystemColors.Control
		Me.BB133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB133.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB133, "BB133")
		Me.BB133.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB133.Name = "BB133"
		Me.BB133.ReadOnly = True
		Me.BB133.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB133, resources.GetString("BB133.ToolTip"))
		Me.BB0F3.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F3.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F3, "BB0F3")
		Me.BB0F3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F3.Name = "BB0F3"
		Me.BB0F3.ReadOnly = True
		Me.BB0F3.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB0F3, resources.GetString("BB0F3.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB0F3, resources.GetString("BB0F3.ToolTip1"))
		Me.BB143.BackColor = System.Drawing.SystemColors.Control
		Me.BB143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB143.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB143, "BB143")
		Me.BB143.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB143.Name = "BB143"
		Me.BB143.ReadOnly = True
		Me.BB143.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB143, resources.GetString("BB143.ToolTip"))
		Me.BB103.BackColor = System.Drawing.SystemColors.Control
		Me.BB103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB103.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB103, "BB103")
		Me.BB103.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB103.Name = "BB103"
		Me.BB103.ReadOnly = True
		Me.BB103.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB103, resources.GetString("BB103.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB103, resources.GetString("BB103.ToolTip1"))
		Me.BB123.BackColor = System.Drawing.SystemColors.Control
		Me.BB123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB123.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB123, "BB123")
		Me.BB123.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB123.Name = "BB123"
		Me.BB123.ReadOnly = True
		Me.BB123.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB123, resources.GetString("BB123.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB123, resources.GetString("BB123.ToolTip1"))
		Me.BB0E3.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E3.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E3, "BB0E3")
		Me.BB0E3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E3.Name = "BB0E3"
		Me.BB0E3.ReadOnly = True
		Me.BB0E3.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB0E3, resources.GetString("BB0E3.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB0E3, resources.GetString("BB0E3.ToolTip1"))
		Me.BB0D3.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D3.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D3, "BB0D3")
		Me.BB0D3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D3.Name = "BB0D3"
		Me.BB0D3.ReadOnly = True
		Me.BB0D3.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB0D3, resources.GetString("BB0D3.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB0D3, resources.GetString("BB0D3.ToolTip1"))
		Me.BB0C3.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C3.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C3, "BB0C3")
		Me.BB0C3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C3.Name = "BB0C3"
		Me.BB0C3.ReadOnly = True
		Me.BB0C3.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB0C3, resources.GetString("BB0C3.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB0C3, resources.GetString("BB0C3.ToolTip1"))
		Me.BB0B3.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B3.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B3, "BB0B3")
		Me.BB0B3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B3.Name = "BB0B3"
		Me.BB0B3.ReadOnly = True
		Me.BB0B3.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB0B3, resources.GetString("BB0B3.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB0B3, resources.GetString("BB0B3.ToolTip1"))
		Me.BB162.BackColor = System.Drawing.SystemColors.Control
		Me.BB162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB162.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB162, "BB162")
		Me.BB162.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB162.Name = "BB162"
		Me.BB162.ReadOnly = True
		Me.BB162.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB162, resources.GetString("BB162.ToolTip"))
		Me.BB152.BackColor = System.Drawing.SystemColors.Control
		Me.BB152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB152.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB152, "BB152")
		Me.BB152.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB152.Name = "BB152"
		Me.BB152.ReadOnly = True
		Me.BB152.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB152, resources.GetString("BB152.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB152, resources.GetString("BB152.ToolTip1"))
		Me.BB112.BackColor = System.Drawing.SystemColors.Control
		Me.BB112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB112.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB112, "BB112")
		Me.BB112.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB112.Name = "BB112"
		Me.BB112.ReadOnly = True
		Me.BB112.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB112, resources.GetString("BB112.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB112, resources.GetString("BB112.ToolTip1"))
		Me.BB132.BackColor = System.Drawing.SystemColors.Control
		Me.BB132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB132.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB132, "BB132")
		Me.BB132.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB132.Name = "BB132"
		Me.BB132.ReadOnly = True
		Me.BB132.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB132, resources.GetString("BB132.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB132, resources.GetString("BB132.ToolTip1"))
		Me.BB0F2.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F2.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F2, "BB0F2")
		Me.BB0F2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F2.Name = "BB0F2"
		Me.BB0F2.ReadOnly = True
		Me.BB0F2.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0F2, resources.GetString("BB0F2.ToolTip"))
		Me.BB142.BackColor = System.Drawing.SystemColors.Control
		Me.BB142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB142.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB142, "BB142")
		Me.BB142.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB142.Name = "BB142"
		Me.BB142.ReadOnly = True
		Me.BB142.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB142, resources.GetString("BB142.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB142, resources.GetString("BB142.ToolTip1"))
		Me.BB102.BackColor = System.Drawing.SystemColors.Control
		Me.BB102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB102.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB102, "BB102")
		Me.BB102.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB102.Name = "BB102"
		Me.BB102.ReadOnly = True
		Me.BB102.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB102, resources.GetString("BB102.ToolTip"))
		Me.BB122.BackColor = System.Drawing.SystemColors.Control
		Me.BB122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB122.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB122, "BB122")
		Me.BB122.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB122.Name = "BB122"
		Me.BB122.ReadOnly = True
		Me.BB122.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB122, resources.GetString("BB122.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB122, resources.GetString("BB122.ToolTip1"))
		Me.BB0E2.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E2.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E2, "BB0E2")
		Me.BB0E2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E2.Name = "BB0E2"
		Me.BB0E2.ReadOnly = True
		Me.BB0E2.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0E2, resources.GetString("BB0E2.ToolTip"))
		Me.BB0D2.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D2.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D2, "BB0D2")
		Me.BB0D2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D2.Name = "BB0D2"
		Me.BB0D2.ReadOnly = True
		Me.BB0D2.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0D2, resources.GetString("BB0D2.ToolTip"))
		Me.BB0C2.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C2.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C2, "BB0C2")
		Me.BB0C2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C2.Name = "BB0C2"
		Me.BB0C2.ReadOnly = True
		Me.BB0C2.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0C2, resources.GetString("BB0C2.ToolTip"))
		Me.BB0B2.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B2.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B2, "BB0B2")
		Me.BB0B2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B2.Name = "BB0B2"
		Me.BB0B2.ReadOnly = True
		Me.BB0B2.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0B2, resources.GetString("BB0B2.ToolTip"))
		Me.BB160.BackColor = System.Drawing.SystemColors.Control
		Me.BB160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB160.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB160, "BB160")
		Me.BB160.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB160.Name = "BB160"
		Me.BB160.ReadOnly = True
		Me.BB160.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB160, resources.GetString("BB160.ToolTip"))
		Me.BB150.BackColor = System.Drawing.SystemColors.Control
		Me.BB150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB150.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB150, "BB150")
		Me.BB150.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB150.Name = "BB150"
		Me.BB150.ReadOnly = True
		Me.BB150.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB150, resources.GetString("BB150.ToolTip"))
		Me.BB110.BackColor = System.Drawing.SystemColors.Control
		Me.BB110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB110.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB110, "BB110")
		Me.BB110.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB110.Name = "BB110"
		Me.BB110.ReadOnly = True
		Me.BB110.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB110, resources.GetString("BB110.ToolTip"))
		Me.BB130.BackColor = System.Drawing.SystemColors.Control
		Me.BB130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB130.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB130, "BB130")
		Me.BB130.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB130.Name = "BB130"
		Me.BB130.ReadOnly = True
		Me.BB130.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB130, resources.GetString("BB130.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB130, resources.GetString("BB130.ToolTip1"))
		Me.BB0F0.BackColor = System.Drawing.SystemColors.Control
		Me.BB0F0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0F0.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0F0, "BB0F0")
		Me.BB0F0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0F0.Name = "BB0F0"
		Me.BB0F0.ReadOnly = True
		Me.BB0F0.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0F0, resources.GetString("BB0F0.ToolTip"))
		Me.BB140.BackColor = System.Drawing.SystemColors.Control
		Me.BB140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB140.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB140, "BB140")
		Me.BB140.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB140.Name = "BB140"
		Me.BB140.ReadOnly = True
		Me.BB140.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB140, resources.GetString("BB140.ToolTip"))
		Me.BB100.BackColor = System.Drawing.SystemColors.Control
		Me.BB100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB100.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB100, "BB100")
		Me.BB100.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB100.Name = "BB100"
		Me.BB100.ReadOnly = True
		Me.BB100.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB100, resources.GetString("BB100.ToolTip"))
		Me.BB120.BackColor = System.Drawing.SystemColors.Control
		Me.BB120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB120.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB120, "BB120")
		Me.BB120.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB120.Name = "BB120"
		Me.BB120.ReadOnly = True
		Me.BB120.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB120, resources.GetString("BB120.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB120, resources.GetString("BB120.ToolTip1"))
		Me.BB0E0.BackColor = System.Drawing.SystemColors.Control
		Me.BB0E0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0E0.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0E0, "BB0E0")
		Me.BB0E0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0E0.Name = "BB0E0"
		Me.BB0E0.ReadOnly = True
		Me.BB0E0.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0E0, resources.GetString("BB0E0.ToolTip"))
		Me.BB0D0.BackColor = System.Drawing.SystemColors.Control
		Me.BB0D0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0D0.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0D0, "BB0D0")
		Me.BB0D0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0D0.Name = "BB0D0"
		Me.BB0D0.ReadOnly = True
		Me.BB0D0.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0D0, resources.GetString("BB0D0.ToolTip"))
		Me.BB0C0.BackColor = System.Drawing.SystemColors.Control
		Me.BB0C0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0C0.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0C0, "BB0C0")
		Me.BB0C0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0C0.Name = "BB0C0"
		Me.BB0C0.ReadOnly = True
		Me.BB0C0.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0C0, resources.GetString("BB0C0.ToolTip"))
		Me.BB0B0.BackColor = System.Drawing.SystemColors.Control
		Me.BB0B0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB0B0.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB0B0, "BB0B0")
		Me.BB0B0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB0B0.Name = "BB0B0"
		Me.BB0B0.ReadOnly = True
		Me.BB0B0.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB0B0, resources.GetString("BB0B0.ToolTip"))
		Me.BB077.BackColor = System.Drawing.SystemColors.Control
		Me.BB077.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB077.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB077, "BB077")
		Me.BB077.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB077.Name = "BB077"
		Me.BB077.ReadOnly = True
		Me.BB077.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB077, resources.GetString("BB077.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB077, resources.GetString("BB077.ToolTip1"))
		Me.BB076.BackColor = System.Drawing.SystemColors.Control
		Me.BB076.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB076.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB076, "BB076")
		Me.BB076.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB076.Name = "BB076"
		Me.BB076.ReadOnly = True
		Me.BB076.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB076, resources.GetString("BB076.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB076, resources.GetString("BB076.ToolTip1"))
		Me.BB075.BackColor = System.Drawing.SystemColors.Control
		Me.BB075.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB075.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB075, "BB075")
		Me.BB075.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB075.Name = "BB075"
		Me.BB075.ReadOnly = True
		Me.BB075.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB075, resources.GetString("BB075.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB075, resources.GetString("BB075.ToolTip1"))
		Me.BB074.BackColor = System.Drawing.SystemColors.Control
		Me.BB074.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB074.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB074, "BB074")
		Me.BB074.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB074.Name = "BB074"
		Me.BB074.ReadOnly = True
		Me.BB074.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB074, resources.GetString("BB074.ToolTip"))
		Me.BB073.BackColor = System.Drawing.SystemColors.Control
		Me.BB073.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB073.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB073, "BB073")
		Me.BB073.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB073.Name = "BB073"
		Me.BB073.ReadOnly = True
		Me.BB073.TabStop = False
		Me.BB073.Tag = "ENABS"
		Me.ToolTip1.SetToolTip(Me.BB073, resources.GetString("BB073.ToolTip"))
		Me.BB072.BackColor = System.Drawing.SystemColors.Control
		Me.BB072.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB072.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB072, "BB072")
		Me.BB072.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB072.Name = "BB072"
		Me.BB072.ReadOnly = True
		Me.BB072.TabStop = False
		Me.BB072.Tag = "ENVCO"
		Me.ToolTip1.SetToolTip(Me.BB072, resources.GetString("BB072.ToolTip"))
		Me.BB071.BackColor = System.Drawing.SystemColors.Control
		Me.BB071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB071.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB071, "BB071")
		Me.BB071.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB071.Name = "BB071"
		Me.BB071.ReadOnly = True
		Me.BB071.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB071, resources.GetString("BB071.ToolTip"))
		Me.BB067.BackColor = System.Drawing.SystemColors.Control
		Me.BB067.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB067.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB067, "BB067")
		Me.BB067.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB067.Name = "BB067"
		Me.BB067.ReadOnly = True
		Me.BB067.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB067, resources.GetString("BB067.ToolTip"))
		Me.BB066.BackColor = System.Drawing.SystemColors.Control
		Me.BB066.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB066.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB066, "BB066")
		Me.BB066.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB066.Name = "BB066"
		Me.BB066.ReadOnly = True
		Me.BB066.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB066, resources.GetString("BB066.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB066, resources.GetString("BB066.ToolTip1"))
		Me.BB065.BackColor = System.Drawing.SystemColors.Control
		Me.BB065.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB065.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB065, "BB065")
		Me.BB065.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB065.Name = "BB065"
		Me.BB065.ReadOnly = True
		Me.BB065.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB065, resources.GetString("BB065.ToolTip"))
		Me.BB064.BackColor = System.Drawing.SystemColors.Control
		Me.BB064.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB064.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB064, "BB064")
		Me.BB064.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB064.Name = "BB064"
		Me.BB064.ReadOnly = True
		Me.BB064.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB064, resources.GetString("BB064.ToolTip"))
		Me.BB063.BackColor = System.Drawing.SystemColors.Control
		Me.BB063.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB063.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB063, "BB063")
		Me.BB063.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB063.Name = "BB063"
		Me.BB063.ReadOnly = True
		Me.BB063.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB063, resources.GetString("BB063.ToolTip"))
		Me.BB062.BackColor = System.Drawing.SystemColors.Control
		Me.BB062.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB062.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB062, "BB062")
		Me.BB062.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB062.Name = "BB062"
		Me.BB062.ReadOnly = True
		Me.BB062.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB062, resources.GetString("BB062.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB062, resources.GetString("BB062.ToolTip1"))
		Me.BB061.BackColor = System.Drawing.SystemColors.Control
		Me.BB061.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB061.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB061, "BB061")
		Me.BB061.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB061.Name = "BB061"
		Me.BB061.ReadOnly = True
		Me.BB061.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB061, resources.GetString("BB061.ToolTip"))
		Me.BB060.BackColor = System.Drawing.SystemColors.Control
		Me.BB060.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB060.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB060, "BB060")
		Me.BB060.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB060.Name = "BB060"
		Me.BB060.ReadOnly = True
		Me.BB060.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB060, resources.GetString("BB060.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB060, resources.GetString("BB060.ToolTip1"))
		Me.BB057.BackColor = System.Drawing.SystemColors.Control
		Me.BB057.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB057.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB057, "BB057")
		Me.BB057.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB057.Name = "BB057"
		Me.BB057.ReadOnly = True
		Me.BB057.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB057, resources.GetString("BB057.ToolTip"))
		Me.BB056.BackColor = System.Drawing.SystemColors.Control
		Me.BB056.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB056.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB056, "BB056")
		Me.BB056.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB056.Name = "BB056"
		Me.BB056.ReadOnly = True
		Me.BB056.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB056, resources.GetString("BB056.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB056, resources.GetString("BB056.ToolTip1"))
		Me.BB055.BackColor = System.Drawing.SystemColors.Control
		Me.BB055.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB055.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB055, "BB055")
		Me.BB055.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB055.Name = "BB055"
		Me.BB055.ReadOnly = True
		Me.BB055.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB055, resources.GetString("BB055.ToolTip"))
		Me.BB054.BackColor = System.Drawing.SystemColors.Control
		Me.BB054.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB054.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB054, "BB054")
		Me.BB054.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB054.Name = "BB054"
		Me.BB054.ReadOnly = True
		Me.BB054.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB054, resources.GetString("BB054.ToolTip"))
		Me.BB053.BackColor = System.Drawing.SystemColors.Control
		Me.BB053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB053.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB053, "BB053")
		Me.BB053.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB053.Name = "BB053"
		Me.BB053.ReadOnly = True
		Me.BB053.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB053, resources.GetString("BB053.ToolTip"))
		Me.BB052.BackColor = System.Drawing.SystemColors.Control
		Me.BB052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB052.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB052, "BB052")
		Me.BB052.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB052.Name = "BB052"
		Me.BB052.ReadOnly = True
		Me.BB052.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB052, resources.GetString("BB052.ToolTip"))
		Me.BB051.BackColor = System.Drawing.SystemColors.Control
		Me.BB051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB051.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB051, "BB051")
		Me.BB051.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB051.Name = "BB051"
		Me.BB051.ReadOnly = True
		Me.BB051.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB051, resources.GetString("BB051.ToolTip"))
		Me.BB040.BackColor = System.Drawing.SystemColors.Control
		Me.BB040.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB040.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB040, "BB040")
		Me.BB040.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB040.Name = "BB040"
		Me.BB040.ReadOnly = True
		Me.BB040.TabStop = False
		Me.ToolTipCP.SetToolTip(Me.BB040, resources.GetString("BB040.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB040, resources.GetString("BB040.ToolTip1"))
		Me.BB041.BackColor = System.Drawing.SystemColors.Control
		Me.BB041.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB041.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB041, "BB041")
		Me.BB041.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB041.Name = "BB041"
		Me.BB041.ReadOnly = True
		Me.BB041.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB041, resources.GetString("BB041.ToolTip"))
		Me.BB042.BackColor = System.Drawing.SystemColors.Control
		Me.BB042.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB042.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB042, "BB042")
		Me.BB042.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB042.Name = "BB042"
		Me.BB042.ReadOnly = True
		Me.BB042.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB042, resources.GetString("BB042.ToolTip"))
		Me.BB043.BackColor = System.Drawing.SystemColors.Control
		Me.BB043.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB043.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB043, "BB043")
		Me.BB043.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB043.Name = "BB043"
		Me.BB043.ReadOnly = True
		Me.BB043.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB043, resources.GetString("BB043.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB043, resources.GetString("BB043.ToolTip1"))
		Me.BB044.BackColor = System.Drawing.SystemColors.Control
		Me.BB044.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB044.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB044, "BB044")
		Me.BB044.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB044.Name = "BB044"
		Me.BB044.ReadOnly = True
		Me.BB044.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB044, resources.GetString("BB044.ToolTip"))
		Me.BB045.BackColor = System.Drawing.SystemColors.Control
		Me.BB045.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB045.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB045, "BB045")
		Me.BB045.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB045.Name = "BB045"
		Me.BB045.ReadOnly = True
		Me.BB045.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB045, resources.GetString("BB045.ToolTip"))
		Me.BB046.BackColor = System.Drawing.SystemColors.Control
		Me.BB046.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB046.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB046, "BB046")
		Me.BB046.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB046.Name = "BB046"
		Me.BB046.ReadOnly = True
		Me.BB046.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB046, resources.GetString("BB046.ToolTip"))
		Me.BB047.BackColor = System.Drawing.SystemColors.Control
		Me.BB047.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB047.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB047, "BB047")
		Me.BB047.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB047.Name = "BB047"
		Me.BB047.ReadOnly = True
		Me.BB047.TabStop = False
		Me.ToolTipCPActive.SetToolTip(Me.BB047, resources.GetString("BB047.ToolTip"))
		Me.ToolTip1.SetToolTip(Me.BB047, resources.GetString("BB047.ToolTip1"))
		Me.BB037.BackColor = System.Drawing.SystemColors.Control
		Me.BB037.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB037.CausesValidation = False
		Me.BB037.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB037, "BB037")
		Me.BB037.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB037.Name = "BB037"
		Me.BB037.ReadOnly = True
		Me.BB037.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB037, resources.GetString("BB037.ToolTip"))
		Me.BB036.BackColor = System.Drawing.SystemColors.Control
		Me.BB036.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB036.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.BB036, "BB036")
		Me.BB036.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BB036.Name = "BB036"
		Me.BB036.ReadOnly = True
		Me.BB036.TabStop = False
		Me.ToolTip1.SetToolTip(Me.BB036, resources.GetString("BB036.ToolTip"))
		Me.BB035.BackColor = System.Drawing.SystemColors.Control
		Me.BB035.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BB035.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
#End Region 
End Class
