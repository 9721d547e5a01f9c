Partial Class Form6950
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeRegisterBitBoxes()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6950))
        resources.ApplyResources(BB035, "BB035")
        BB035.ForeColor = System.Drawing.SystemColors.ControlText
        BB035.Name = "BB035"
        BB035.ReadOnly = True
        BB035.TabStop = False
        ToolTip1.SetToolTip(BB035, resources.GetString("BB035.ToolTip"))
        BB034.BackColor = System.Drawing.SystemColors.Control
        BB034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB034.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB034, "BB034")
        BB034.ForeColor = System.Drawing.SystemColors.ControlText
        BB034.Name = "BB034"
        BB034.ReadOnly = True
        BB034.TabStop = False
        ToolTipCP.SetToolTip(BB034, resources.GetString("BB034.ToolTip"))
        ToolTip1.SetToolTip(BB034, resources.GetString("BB034.ToolTip1"))
        BB033.BackColor = System.Drawing.SystemColors.Control
        BB033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB033.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB033, "BB033")
        BB033.ForeColor = System.Drawing.SystemColors.ControlText
        BB033.Name = "BB033"
        BB033.ReadOnly = True
        BB033.TabStop = False
        ToolTipCPActive.SetToolTip(BB033, resources.GetString("BB033.ToolTip"))
        ToolTip1.SetToolTip(BB033, resources.GetString("BB033.ToolTip1"))
        BB032.BackColor = System.Drawing.SystemColors.Control
        BB032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB032.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB032, "BB032")
        BB032.ForeColor = System.Drawing.SystemColors.ControlText
        BB032.Name = "BB032"
        BB032.ReadOnly = True
        BB032.TabStop = False
        ToolTip1.SetToolTip(BB032, resources.GetString("BB032.ToolTip"))
        BB166.BackColor = System.Drawing.SystemColors.Control
        BB166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB166.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB166, "BB166")
        BB166.ForeColor = System.Drawing.SystemColors.ControlText
        BB166.Name = "BB166"
        BB166.ReadOnly = True
        BB166.TabStop = False
        ToolTip1.SetToolTip(BB166, resources.GetString("BB166.ToolTip"))
        BB156.BackColor = System.Drawing.SystemColors.Control
        BB156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB156.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB156, "BB156")
        BB156.ForeColor = System.Drawing.SystemColors.ControlText
        BB156.Name = "BB156"
        BB156.ReadOnly = True
        BB156.TabStop = False
        ToolTip1.SetToolTip(BB156, resources.GetString("BB156.ToolTip"))
        BB116.BackColor = System.Drawing.SystemColors.Control
        BB116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB116.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB116, "BB116")
        BB116.ForeColor = System.Drawing.SystemColors.ControlText
        BB116.Name = "BB116"
        BB116.ReadOnly = True
        BB116.TabStop = False
        ToolTip1.SetToolTip(BB116, resources.GetString("BB116.ToolTip"))
        BB136.BackColor = System.Drawing.SystemColors.Control
        BB136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB136.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB136, "BB136")
        BB136.ForeColor = System.Drawing.SystemColors.ControlText
        BB136.Name = "BB136"
        BB136.ReadOnly = True
        BB136.TabStop = False
        ToolTipCPActive.SetToolTip(BB136, resources.GetString("BB136.ToolTip"))
        ToolTip1.SetToolTip(BB136, resources.GetString("BB136.ToolTip1"))
        BB146.BackColor = System.Drawing.SystemColors.Control
        BB146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB146.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB146, "BB146")
        BB146.ForeColor = System.Drawing.SystemColors.ControlText
        BB146.Name = "BB146"
        BB146.ReadOnly = True
        BB146.TabStop = False
        ToolTipCP.SetToolTip(BB146, resources.GetString("BB146.ToolTip"))
        ToolTip1.SetToolTip(BB146, resources.GetString("BB146.ToolTip1"))
        BB106.BackColor = System.Drawing.SystemColors.Control
        BB106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB106.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB106, "BB106")
        BB106.ForeColor = System.Drawing.SystemColors.ControlText
        BB106.Name = "BB106"
        BB106.ReadOnly = True
        BB106.TabStop = False
        ToolTipCP.SetToolTip(BB106, resources.GetString("BB106.ToolTip"))
        ToolTip1.SetToolTip(BB106, resources.GetString("BB106.ToolTip1"))
        BB126.BackColor = System.Drawing.SystemColors.Control
        BB126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB126.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB126, "BB126")
        BB126.ForeColor = System.Drawing.SystemColors.ControlText
        BB126.Name = "BB126"
        BB126.ReadOnly = True
        BB126.TabStop = False
        ToolTip1.SetToolTip(BB126, resources.GetString("BB126.ToolTip"))
        BB0E6.BackColor = System.Drawing.SystemColors.Control
        BB0E6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0E6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0E6, "BB0E6")
        BB0E6.ForeColor = System.Drawing.SystemColors.ControlText
        BB0E6.Name = "BB0E6"
        BB0E6.ReadOnly = True
        BB0E6.TabStop = False
        ToolTip1.SetToolTip(BB0E6, resources.GetString("BB0E6.ToolTip"))
        BB0D6.BackColor = System.Drawing.SystemColors.Control
        BB0D6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0D6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0D6, "BB0D6")
        BB0D6.ForeColor = System.Drawing.SystemColors.ControlText
        BB0D6.Name = "BB0D6"
        BB0D6.ReadOnly = True
        BB0D6.TabStop = False
        ToolTip1.SetToolTip(BB0D6, resources.GetString("BB0D6.ToolTip"))
        BB0C6.BackColor = System.Drawing.SystemColors.Control
        BB0C6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0C6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0C6, "BB0C6")
        BB0C6.ForeColor = System.Drawing.SystemColors.ControlText
        BB0C6.Name = "BB0C6"
        BB0C6.ReadOnly = True
        BB0C6.TabStop = False
        ToolTip1.SetToolTip(BB0C6, resources.GetString("BB0C6.ToolTip"))
        BB0B6.BackColor = System.Drawing.SystemColors.Control
        BB0B6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0B6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0B6, "BB0B6")
        BB0B6.ForeColor = System.Drawing.SystemColors.ControlText
        BB0B6.Name = "BB0B6"
        BB0B6.ReadOnly = True
        BB0B6.TabStop = False
        ToolTipCP.SetToolTip(BB0B6, resources.GetString("BB0B6.ToolTip"))
        ToolTip1.SetToolTip(BB0B6, resources.GetString("BB0B6.ToolTip1"))
        BB167.BackColor = System.Drawing.SystemColors.Control
        BB167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB167.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB167, "BB167")
        BB167.ForeColor = System.Drawing.SystemColors.ControlText
        BB167.Name = "BB167"
        BB167.ReadOnly = True
        BB167.TabStop = False
        ToolTip1.SetToolTip(BB167, resources.GetString("BB167.ToolTip"))
        BB157.BackColor = System.Drawing.SystemColors.Control
        BB157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB157.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB157, "BB157")
        BB157.ForeColor = System.Drawing.SystemColors.ControlText
        BB157.Name = "BB157"
        BB157.ReadOnly = True
        BB157.TabStop = False
        ToolTipCP.SetToolTip(BB157, resources.GetString("BB157.ToolTip"))
        ToolTip1.SetToolTip(BB157, resources.GetString("BB157.ToolTip1"))
        BB117.BackColor = System.Drawing.SystemColors.Control
        BB117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB117.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB117, "BB117")
        BB117.ForeColor = System.Drawing.SystemColors.ControlText
        BB117.Name = "BB117"
        BB117.ReadOnly = True
        BB117.TabStop = False
        ToolTipCPActive.SetToolTip(BB117, resources.GetString("BB117.ToolTip"))
        ToolTip1.SetToolTip(BB117, resources.GetString("BB117.ToolTip1"))
        BB137.BackColor = System.Drawing.SystemColors.Control
        BB137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB137.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB137, "BB137")
        BB137.ForeColor = System.Drawing.SystemColors.ControlText
        BB137.Name = "BB137"
        BB137.ReadOnly = True
        BB137.TabStop = False
        ToolTip1.SetToolTip(BB137, resources.GetString("BB137.ToolTip"))
        BB164.BackColor = System.Drawing.SystemColors.Control
        BB164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB164.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB164, "BB164")
        BB164.ForeColor = System.Drawing.SystemColors.ControlText
        BB164.Name = "BB164"
        BB164.ReadOnly = True
        BB164.TabStop = False
        ToolTip1.SetToolTip(BB164, resources.GetString("BB164.ToolTip"))
        BB0F7.BackColor = System.Drawing.SystemColors.Control
        BB0F7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0F7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0F7, "BB0F7")
        BB0F7.ForeColor = System.Drawing.SystemColors.ControlText
        BB0F7.Name = "BB0F7"
        BB0F7.ReadOnly = True
        BB0F7.TabStop = False
        ToolTip1.SetToolTip(BB0F7, resources.GetString("BB0F7.ToolTip"))
        BB154.BackColor = System.Drawing.SystemColors.Control
        BB154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB154.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB154, "BB154")
        BB154.ForeColor = System.Drawing.SystemColors.ControlText
        BB154.Name = "BB154"
        BB154.ReadOnly = True
        BB154.TabStop = False
        ToolTip1.SetToolTip(BB154, resources.GetString("BB154.ToolTip"))
        BB114.BackColor = System.Drawing.SystemColors.Control
        BB114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB114.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB114, "BB114")
        BB114.ForeColor = System.Drawing.SystemColors.ControlText
        BB114.Name = "BB114"
        BB114.ReadOnly = True
        BB114.TabStop = False
        ToolTip1.SetToolTip(BB114, resources.GetString("BB114.ToolTip"))
        BB134.BackColor = System.Drawing.SystemColors.Control
        BB134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB134.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB134, "BB134")
        BB134.ForeColor = System.Drawing.SystemColors.ControlText
        BB134.Name = "BB134"
        BB134.ReadOnly = True
        BB134.TabStop = False
        ToolTip1.SetToolTip(BB134, resources.GetString("BB134.ToolTip"))
        BB147.BackColor = System.Drawing.SystemColors.Control
        BB147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB147.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB147, "BB147")
        BB147.ForeColor = System.Drawing.SystemColors.ControlText
        BB147.Name = "BB147"
        BB147.ReadOnly = True
        BB147.TabStop = False
        ToolTip1.SetToolTip(BB147, resources.GetString("BB147.ToolTip"))
        BB107.BackColor = System.Drawing.SystemColors.Control
        BB107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB107.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB107, "BB107")
        BB107.ForeColor = System.Drawing.SystemColors.ControlText
        BB107.Name = "BB107"
        BB107.ReadOnly = True
        BB107.TabStop = False
        ToolTip1.SetToolTip(BB107, resources.GetString("BB107.ToolTip"))
        BB144.BackColor = System.Drawing.SystemColors.Control
        BB144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB144.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB144, "BB144")
        BB144.ForeColor = System.Drawing.SystemColors.ControlText
        BB144.Name = "BB144"
        BB144.ReadOnly = True
        BB144.TabStop = False
        ToolTip1.SetToolTip(BB144, resources.GetString("BB144.ToolTip"))
        BB104.BackColor = System.Drawing.SystemColors.Control
        BB104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB104.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB104, "BB104")
        BB104.ForeColor = System.Drawing.SystemColors.ControlText
        BB104.Name = "BB104"
        BB104.ReadOnly = True
        BB104.TabStop = False
        ToolTip1.SetToolTip(BB104, resources.GetString("BB104.ToolTip"))
        BB127.BackColor = System.Drawing.SystemColors.Control
        BB127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB127.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB127, "BB127")
        BB127.ForeColor = System.Drawing.SystemColors.ControlText
        BB127.Name = "BB127"
        BB127.ReadOnly = True
        BB127.TabStop = False
        ToolTip1.SetToolTip(BB127, resources.GetString("BB127.ToolTip"))
        BB124.BackColor = System.Drawing.SystemColors.Control
        BB124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB124.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB124, "BB124")
        BB124.ForeColor = System.Drawing.SystemColors.ControlText
        BB124.Name = "BB124"
        BB124.ReadOnly = True
        BB124.TabStop = False
        ToolTip1.SetToolTip(BB124, resources.GetString("BB124.ToolTip"))
        BB0E7.BackColor = System.Drawing.SystemColors.Control
        BB0E7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0E7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0E7, "BB0E7")
        BB0E7.ForeColor = System.Drawing.SystemColors.ControlText
        BB0E7.Name = "BB0E7"
        BB0E7.ReadOnly = True
        BB0E7.TabStop = False
        ToolTip1.SetToolTip(BB0E7, resources.GetString("BB0E7.ToolTip"))
        BB165.BackColor = System.Drawing.SystemColors.Control
        BB165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB165.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB165, "BB165")
        BB165.ForeColor = System.Drawing.SystemColors.ControlText
        BB165.Name = "BB165"
        BB165.ReadOnly = True
        BB165.TabStop = False
        ToolTip1.SetToolTip(BB165, resources.GetString("BB165.ToolTip"))
        BB0E4.BackColor = System.Drawing.SystemColors.Control
        BB0E4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0E4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0E4, "BB0E4")
        BB0E4.ForeColor = System.Drawing.SystemColors.ControlText
        BB0E4.Name = "BB0E4"
        BB0E4.ReadOnly = True
        BB0E4.TabStop = False
        ToolTip1.SetToolTip(BB0E4, resources.GetString("BB0E4.ToolTip"))
        BB155.BackColor = System.Drawing.SystemColors.Control
        BB155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB155.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB155, "BB155")
        BB155.ForeColor = System.Drawing.SystemColors.ControlText
        BB155.Name = "BB155"
        BB155.ReadOnly = True
        BB155.TabStop = False
        ToolTipCPActive.SetToolTip(BB155, resources.GetString("BB155.ToolTip"))
        ToolTip1.SetToolTip(BB155, resources.GetString("BB155.ToolTip1"))
        BB0D7.BackColor = System.Drawing.SystemColors.Control
        BB0D7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0D7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0D7, "BB0D7")
        BB0D7.ForeColor = System.Drawing.SystemColors.ControlText
        BB0D7.Name = "BB0D7"
        BB0D7.ReadOnly = True
        BB0D7.TabStop = False
        ToolTipCPActive.SetToolTip(BB0D7, resources.GetString("BB0D7.ToolTip"))
        ToolTip1.SetToolTip(BB0D7, resources.GetString("BB0D7.ToolTip1"))
        BB115.BackColor = System.Drawing.SystemColors.Control
        BB115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB115.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB115, "BB115")
        BB115.ForeColor = System.Drawing.SystemColors.ControlText
        BB115.Name = "BB115"
        BB115.ReadOnly = True
        BB115.TabStop = False
        ToolTip1.SetToolTip(BB115, resources.GetString("BB115.ToolTip"))
        BB135.BackColor = System.Drawing.SystemColors.Control
        BB135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB135.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB135, "BB135")
        BB135.ForeColor = System.Drawing.SystemColors.ControlText
        BB135.Name = "BB135"
        BB135.ReadOnly = True
        BB135.TabStop = False
        ToolTipCP.SetToolTip(BB135, resources.GetString("BB135.ToolTip"))
        ToolTip1.SetToolTip(BB135, resources.GetString("BB135.ToolTip1"))
        BB0D4.BackColor = System.Drawing.SystemColors.Control
        BB0D4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0D4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0D4, "BB0D4")
        BB0D4.ForeColor = System.Drawing.SystemColors.ControlText
        BB0D4.Name = "BB0D4"
        BB0D4.ReadOnly = True
        BB0D4.TabStop = False
        ToolTipCPActive.SetToolTip(BB0D4, resources.GetString("BB0D4.ToolTip"))
        ToolTip1.SetToolTip(BB0D4, resources.GetString("BB0D4.ToolTip1"))
        BB145.BackColor = System.Drawing.SystemColors.Control
        BB145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB145.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB145, "BB145")
        BB145.ForeColor = System.Drawing.SystemColors.ControlText
        BB145.Name = "BB145"
        BB145.ReadOnly = True
        BB145.TabStop = False
        ToolTip1.SetToolTip(BB145, resources.GetString("BB145.ToolTip"))
        BB0F5.BackColor = System.Drawing.SystemColors.Control
        BB0F5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0F5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0F5, "BB0F5")
        BB0F5.ForeColor = System.Drawing.SystemColors.ControlText
        BB0F5.Name = "BB0F5"
        BB0F5.ReadOnly = True
        BB0F5.TabStop = False
        ToolTipCP.SetToolTip(BB0F5, resources.GetString("BB0F5.ToolTip"))
        ToolTip1.SetToolTip(BB0F5, resources.GetString("BB0F5.ToolTip1"))
        BB105.BackColor = System.Drawing.SystemColors.Control
        BB105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB105.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB105, "BB105")
        BB105.ForeColor = System.Drawing.SystemColors.ControlText
        BB105.Name = "BB105"
        BB105.ReadOnly = True
        BB105.TabStop = False
        ToolTip1.SetToolTip(BB105, resources.GetString("BB105.ToolTip"))
        BB125.BackColor = System.Drawing.SystemColors.Control
        BB125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB125.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB125, "BB125")
        BB125.ForeColor = System.Drawing.SystemColors.ControlText
        BB125.Name = "BB125"
        BB125.ReadOnly = True
        BB125.TabStop = False
        ToolTip1.SetToolTip(BB125, resources.GetString("BB125.ToolTip"))
        BB0C7.BackColor = System.Drawing.SystemColors.Control
        BB0C7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0C7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0C7, "BB0C7")
        BB0C7.ForeColor = System.Drawing.SystemColors.ControlText
        BB0C7.Name = "BB0C7"
        BB0C7.ReadOnly = True
        BB0C7.TabStop = False
        ToolTip1.SetToolTip(BB0C7, resources.GetString("BB0C7.ToolTip"))
        BB0E5.BackColor = System.Drawing.SystemColors.Control
        BB0E5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0E5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0E5, "BB0E5")
        BB0E5.ForeColor = System.Drawing.SystemColors.ControlText
        BB0E5.Name = "BB0E5"
        BB0E5.ReadOnly = True
        BB0E5.TabStop = False
        ToolTip1.SetToolTip(BB0E5, resources.GetString("BB0E5.ToolTip"))
        BB0C4.BackColor = System.Drawing.SystemColors.Control
        BB0C4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0C4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0C4, "BB0C4")
        BB0C4.ForeColor = System.Drawing.SystemColors.ControlText
        BB0C4.Name = "BB0C4"
        BB0C4.ReadOnly = True
        BB0C4.TabStop = False
        ToolTip1.SetToolTip(BB0C4, resources.GetString("BB0C4.ToolTip"))
        BB0D5.BackColor = System.Drawing.SystemColors.Control
        BB0D5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0D5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0D5, "BB0D5")
        BB0D5.ForeColor = System.Drawing.SystemColors.ControlText
        BB0D5.Name = "BB0D5"
        BB0D5.ReadOnly = True
        BB0D5.TabStop = False
        ToolTip1.SetToolTip(BB0D5, resources.GetString("BB0D5.ToolTip"))
        BB0B7.BackColor = System.Drawing.SystemColors.Control
        BB0B7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0B7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0B7, "BB0B7")
        BB0B7.ForeColor = System.Drawing.SystemColors.ControlText
        BB0B7.Name = "BB0B7"
        BB0B7.ReadOnly = True
        BB0B7.TabStop = False
        ToolTip1.SetToolTip(BB0B7, resources.GetString("BB0B7.ToolTip"))
        BB0C5.BackColor = System.Drawing.SystemColors.Control
        BB0C5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0C5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0C5, "BB0C5")
        BB0C5.ForeColor = System.Drawing.SystemColors.ControlText
        BB0C5.Name = "BB0C5"
        BB0C5.ReadOnly = True
        BB0C5.TabStop = False
        ToolTip1.SetToolTip(BB0C5, resources.GetString("BB0C5.ToolTip"))
        BB0B4.BackColor = System.Drawing.SystemColors.Control
        BB0B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0B4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0B4, "BB0B4")
        BB0B4.ForeColor = System.Drawing.SystemColors.ControlText
        BB0B4.Name = "BB0B4"
        BB0B4.ReadOnly = True
        BB0B4.TabStop = False
        ToolTip1.SetToolTip(BB0B4, resources.GetString("BB0B4.ToolTip"))
        BB0B5.BackColor = System.Drawing.SystemColors.Control
        BB0B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0B5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0B5, "BB0B5")
        BB0B5.ForeColor = System.Drawing.SystemColors.ControlText
        BB0B5.Name = "BB0B5"
        BB0B5.ReadOnly = True
        BB0B5.TabStop = False
        ToolTip1.SetToolTip(BB0B5, resources.GetString("BB0B5.ToolTip"))
        BB0A6.BackColor = System.Drawing.SystemColors.Control
        BB0A6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A6, "BB0A6")
        BB0A6.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A6.Name = "BB0A6"
        BB0A6.ReadOnly = True
        BB0A6.TabStop = False
        ToolTip1.SetToolTip(BB0A6, resources.GetString("BB0A6.ToolTip"))
        BB0A7.BackColor = System.Drawing.SystemColors.Control
        BB0A7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A7, "BB0A7")
        BB0A7.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A7.Name = "BB0A7"
        BB0A7.ReadOnly = True
        BB0A7.TabStop = False
        ToolTipCP.SetToolTip(BB0A7, resources.GetString("BB0A7.ToolTip"))
        ToolTip1.SetToolTip(BB0A7, resources.GetString("BB0A7.ToolTip1"))
        BB0A4.BackColor = System.Drawing.SystemColors.Control
        BB0A4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A4, "BB0A4")
        BB0A4.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A4.Name = "BB0A4"
        BB0A4.ReadOnly = True
        BB0A4.TabStop = False
        ToolTip1.SetToolTip(BB0A4, resources.GetString("BB0A4.ToolTip"))
        BB0A5.BackColor = System.Drawing.SystemColors.Control
        BB0A5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A5, "BB0A5")
        BB0A5.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A5.Name = "BB0A5"
        BB0A5.ReadOnly = True
        BB0A5.TabStop = False
        ToolTip1.SetToolTip(BB0A5, resources.GetString("BB0A5.ToolTip"))
        BB0A2.BackColor = System.Drawing.SystemColors.Control
        BB0A2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A2, "BB0A2")
        BB0A2.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A2.Name = "BB0A2"
        BB0A2.ReadOnly = True
        BB0A2.TabStop = False
        ToolTipCP.SetToolTip(BB0A2, resources.GetString("BB0A2.ToolTip"))
        ToolTip1.SetToolTip(BB0A2, resources.GetString("BB0A2.ToolTip1"))
        BB0A3.BackColor = System.Drawing.SystemColors.Control
        BB0A3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A3, "BB0A3")
        BB0A3.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A3.Name = "BB0A3"
        BB0A3.ReadOnly = True
        BB0A3.TabStop = False
        ToolTip1.SetToolTip(BB0A3, resources.GetString("BB0A3.ToolTip"))
        BB0A0.BackColor = System.Drawing.SystemColors.Control
        BB0A0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A0, "BB0A0")
        BB0A0.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A0.Name = "BB0A0"
        BB0A0.ReadOnly = True
        BB0A0.TabStop = False
        ToolTip1.SetToolTip(BB0A0, resources.GetString("BB0A0.ToolTip"))
        BB0A1.BackColor = System.Drawing.SystemColors.Control
        BB0A1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB0A1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB0A1, "BB0A1")
        BB0A1.ForeColor = System.Drawing.SystemColors.ControlText
        BB0A1.Name = "BB0A1"
        BB0A1.ReadOnly = True
        BB0A1.TabStop = False
        ToolTip1.SetToolTip(BB0A1, resources.GetString("BB0A1.ToolTip"))
        BB096.BackColor = System.Drawing.SystemColors.Control
        BB096.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB096.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB096, "BB096")
        BB096.ForeColor = System.Drawing.SystemColors.ControlText
        BB096.Name = "BB096"
        BB096.ReadOnly = True
        BB096.TabStop = False
        ToolTip1.SetToolTip(BB096, resources.GetString("BB096.ToolTip"))
        BB097.BackColor = System.Drawing.SystemColors.Control
        BB097.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB097.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB097, "BB097")
        BB097.ForeColor = System.Drawing.SystemColors.ControlText
        BB097.Name = "BB097"
        BB097.ReadOnly = True
        BB097.TabStop = False
        ToolTip1.SetToolTip(BB097, resources.GetString("BB097.ToolTip"))
        BB094.BackColor = System.Drawing.SystemColors.Control
        BB094.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB094.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB094, "BB094")
        BB094.ForeColor = System.Drawing.SystemColors.ControlText
        BB094.Name = "BB094"
        BB094.ReadOnly = True
        BB094.TabStop = False
        ToolTip1.SetToolTip(BB094, resources.GetString("BB094.ToolTip"))
        BB095.BackColor = System.Drawing.SystemColors.Control
        BB095.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB095.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB095, "BB095")
        BB095.ForeColor = System.Drawing.SystemColors.ControlText
        BB095.Name = "BB095"
        BB095.ReadOnly = True
        BB095.TabStop = False
        ToolTip1.SetToolTip(BB095, resources.GetString("BB095.ToolTip"))
        BB092.BackColor = System.Drawing.SystemColors.Control
        BB092.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB092.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB092, "BB092")
        BB092.ForeColor = System.Drawing.SystemColors.ControlText
        BB092.Name = "BB092"
        BB092.ReadOnly = True
        BB092.TabStop = False
        ToolTipCPActive.SetToolTip(BB092, resources.GetString("BB092.ToolTip"))
        ToolTip1.SetToolTip(BB092, resources.GetString("BB092.ToolTip1"))
        BB093.BackColor = System.Drawing.SystemColors.Control
        BB093.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB093.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB093, "BB093")
        BB093.ForeColor = System.Drawing.SystemColors.ControlText
        BB093.Name = "BB093"
        BB093.ReadOnly = True
        BB093.TabStop = False
        ToolTip1.SetToolTip(BB093, resources.GetString("BB093.ToolTip"))
        BB090.BackColor = System.Drawing.SystemColors.Control
        BB090.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB090.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB090, "BB090")
        BB090.ForeColor = System.Drawing.SystemColors.ControlText
        BB090.Name = "BB090"
        BB090.ReadOnly = True
        BB090.TabStop = False
        ToolTip1.SetToolTip(BB090, resources.GetString("BB090.ToolTip"))
        BB091.BackColor = System.Drawing.SystemColors.Control
        BB091.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB091.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB091, "BB091")
        BB091.ForeColor = System.Drawing.SystemColors.ControlText
        BB091.Name = "BB091"
        BB091.ReadOnly = True
        BB091.TabStop = False
        ToolTip1.SetToolTip(BB091, resources.GetString("BB091.ToolTip"))
        BB086.BackColor = System.Drawing.SystemColors.Control
        BB086.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB086.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB086, "BB086")
        BB086.ForeColor = System.Drawing.SystemColors.ControlText
        BB086.Name = "BB086"
        BB086.ReadOnly = True
        BB086.TabStop = False
        ToolTip1.SetToolTip(BB086, resources.GetString("BB086.ToolTip"))
        BB087.BackColor = System.Drawing.SystemColors.Control
        BB087.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB087.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB087, "BB087")
        BB087.ForeColor = System.Drawing.SystemColors.ControlText
        BB087.Name = "BB087"
        BB087.ReadOnly = True
        BB087.TabStop = False
        ToolTip1.SetToolTip(BB087, resources.GetString("BB087.ToolTip"))
        BB084.BackColor = System.Drawing.SystemColors.Control
        BB084.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB084.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB084, "BB084")
        BB084.ForeColor = System.Drawing.SystemColors.ControlText
        BB084.Name = "BB084"
        BB084.ReadOnly = True
        BB084.TabStop = False
        ToolTip1.SetToolTip(BB084, resources.GetString("BB084.ToolTip"))
        BB085.BackColor = System.Drawing.SystemColors.Control
        BB085.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB085.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB085, "BB085")
        BB085.ForeColor = System.Drawing.SystemColors.ControlText
        BB085.Name = "BB085"
        BB085.ReadOnly = True
        BB085.TabStop = False
        ToolTip1.SetToolTip(BB085, resources.GetString("BB085.ToolTip"))
        BB082.BackColor = System.Drawing.SystemColors.Control
        BB082.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB082.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB082, "BB082")
        BB082.ForeColor = System.Drawing.SystemColors.ControlText
        BB082.Name = "BB082"
        BB082.ReadOnly = True
        BB082.TabStop = False
        ToolTip1.SetToolTip(BB082, resources.GetString("BB082.ToolTip"))
        BB083.BackColor = System.Drawing.SystemColors.Control
        BB083.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB083.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB083, "BB083")
        BB083.ForeColor = System.Drawing.SystemColors.ControlText
        BB083.Name = "BB083"
        BB083.ReadOnly = True
        BB083.TabStop = False
        ToolTip1.SetToolTip(BB083, resources.GetString("BB083.ToolTip"))
        BB080.BackColor = System.Drawing.SystemColors.Control
        BB080.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB080.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB080, "BB080")
        BB080.ForeColor = System.Drawing.SystemColors.ControlText
        BB080.Name = "BB080"
        BB080.ReadOnly = True
        BB080.TabStop = False
        ToolTip1.SetToolTip(BB080, resources.GetString("BB080.ToolTip"))
        BB081.BackColor = System.Drawing.SystemColors.Control
        BB081.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB081.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB081, "BB081")
        BB081.ForeColor = System.Drawing.SystemColors.ControlText
        BB081.Name = "BB081"
        BB081.ReadOnly = True
        BB081.TabStop = False
        ToolTip1.SetToolTip(BB081, resources.GetString("BB081.ToolTip"))
        BB070.BackColor = System.Drawing.SystemColors.Control
        BB070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB070.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB070, "BB070")
        BB070.ForeColor = System.Drawing.SystemColors.ControlText
        BB070.Name = "BB070"
        BB070.ReadOnly = True
        BB070.TabStop = False
        ToolTip1.SetToolTip(BB070, resources.GetString("BB070.ToolTip"))
        BB050.BackColor = System.Drawing.SystemColors.Control
        BB050.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB050.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB050, "BB050")
        BB050.ForeColor = System.Drawing.SystemColors.ControlText
        BB050.Name = "BB050"
        BB050.ReadOnly = True
        BB050.TabStop = False
        ToolTip1.SetToolTip(BB050, resources.GetString("BB050.ToolTip"))
        BB030.BackColor = System.Drawing.SystemColors.Control
        BB030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB030.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB030, "BB030")
        BB030.ForeColor = System.Drawing.SystemColors.ControlText
        BB030.Name = "BB030"
        BB030.ReadOnly = True
        BB030.TabStop = False
        ToolTip1.SetToolTip(BB030, resources.GetString("BB030.ToolTip"))
        BB031.BackColor = System.Drawing.SystemColors.Control
        BB031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB031.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB031, "BB031")
        BB031.ForeColor = System.Drawing.SystemColors.ControlText
        BB031.Name = "BB031"
        BB031.ReadOnly = True
        BB031.TabStop = False
        ToolTip1.SetToolTip(BB031, resources.GetString("BB031.ToolTip"))
        BB016.BackColor = System.Drawing.SystemColors.Control
        BB016.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB016.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB016, "BB016")
        BB016.ForeColor = System.Drawing.SystemColors.ControlText
        BB016.Name = "BB016"
        BB016.ReadOnly = True
        BB016.TabStop = False
        ToolTip1.SetToolTip(BB016, resources.GetString("BB016.ToolTip"))
        BB017.BackColor = System.Drawing.SystemColors.Control
        BB017.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB017.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB017, "BB017")
        BB017.ForeColor = System.Drawing.SystemColors.ControlText
        BB017.Name = "BB017"
        BB017.ReadOnly = True
        BB017.TabStop = False
        ToolTip1.SetToolTip(BB017, resources.GetString("BB017.ToolTip"))
        BB014.BackColor = System.Drawing.SystemColors.Control
        BB014.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB014.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB014, "BB014")
        BB014.ForeColor = System.Drawing.SystemColors.ControlText
        BB014.Name = "BB014"
        BB014.ReadOnly = True
        BB014.TabStop = False
        ToolTip1.SetToolTip(BB014, resources.GetString("BB014.ToolTip"))
        BB015.BackColor = System.Drawing.SystemColors.Control
        BB015.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB015.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB015, "BB015")
        BB015.ForeColor = System.Drawing.SystemColors.ControlText
        BB015.Name = "BB015"
        BB015.ReadOnly = True
        BB015.TabStop = False
        ToolTip1.SetToolTip(BB015, resources.GetString("BB015.ToolTip"))
        BB012.BackColor = System.Drawing.SystemColors.Control
        BB012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB012.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB012, "BB012")
        BB012.ForeColor = System.Drawing.SystemColors.ControlText
        BB012.Name = "BB012"
        BB012.ReadOnly = True
        BB012.TabStop = False
        ToolTip1.SetToolTip(BB012, resources.GetString("BB012.ToolTip"))
        BB013.BackColor = System.Drawing.SystemColors.Control
        BB013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB013.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB013, "BB013")
        BB013.ForeColor = System.Drawing.SystemColors.ControlText
        BB013.Name = "BB013"
        BB013.ReadOnly = True
        BB013.TabStop = False
        ToolTip1.SetToolTip(BB013, resources.GetString("BB013.ToolTip"))
        BB010.BackColor = System.Drawing.SystemColors.Control
        BB010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB010.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB010, "BB010")
        BB010.ForeColor = System.Drawing.SystemColors.ControlText
        BB010.Name = "BB010"
        BB010.ReadOnly = True
        BB010.TabStop = False
        ToolTip1.SetToolTip(BB010, resources.GetString("BB010.ToolTip"))
        BB011.BackColor = System.Drawing.SystemColors.Control
        BB011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB011.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB011, "BB011")
        BB011.ForeColor = System.Drawing.SystemColors.ControlText
        BB011.Name = "BB011"
        BB011.ReadOnly = True
        BB011.TabStop = False
        ToolTip1.SetToolTip(BB011, resources.GetString("BB011.ToolTip"))
        BB006.BackColor = System.Drawing.SystemColors.Control
        BB006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB006.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB006, "BB006")
        BB006.ForeColor = System.Drawing.SystemColors.ControlText
        BB006.Name = "BB006"
        BB006.ReadOnly = True
        BB006.TabStop = False
        ToolTip1.SetToolTip(BB006, resources.GetString("BB006.ToolTip"))
        BB007.BackColor = System.Drawing.SystemColors.Control
        BB007.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB007.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB007, "BB007")
        BB007.ForeColor = System.Drawing.SystemColors.ControlText
        BB007.Name = "BB007"
        BB007.ReadOnly = True
        BB007.TabStop = False
        ToolTip1.SetToolTip(BB007, resources.GetString("BB007.ToolTip"))
        BB004.BackColor = System.Drawing.SystemColors.Control
        BB004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB004.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB004, "BB004")
        BB004.ForeColor = System.Drawing.SystemColors.ControlText
        BB004.Name = "BB004"
        BB004.ReadOnly = True
        BB004.TabStop = False
        ToolTip1.SetToolTip(BB004, resources.GetString("BB004.ToolTip"))
        BB005.BackColor = System.Drawing.SystemColors.Control
        BB005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB005.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB005, "BB005")
        BB005.ForeColor = System.Drawing.SystemColors.ControlText
        BB005.Name = "BB005"
        BB005.ReadOnly = True
        BB005.TabStop = False
        ToolTip1.SetToolTip(BB005, resources.GetString("BB005.ToolTip"))
        BB002.BackColor = System.Drawing.SystemColors.Control
        BB002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB002.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB002, "BB002")
        BB002.ForeColor = System.Drawing.SystemColors.ControlText
        BB002.Name = "BB002"
        BB002.ReadOnly = True
        BB002.TabStop = False
        ToolTip1.SetToolTip(BB002, resources.GetString("BB002.ToolTip"))
        BB003.BackColor = System.Drawing.SystemColors.Control
        BB003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB003.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB003, "BB003")
        BB003.ForeColor = System.Drawing.SystemColors.ControlText
        BB003.Name = "BB003"
        BB003.ReadOnly = True
        BB003.TabStop = False
        ToolTip1.SetToolTip(BB003, resources.GetString("BB003.ToolTip"))
        BB000.BackColor = System.Drawing.SystemColors.Control
        BB000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB000.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB000, "BB000")
        BB000.ForeColor = System.Drawing.SystemColors.ControlText
        BB000.Name = "BB000"
        BB000.ReadOnly = True
        BB000.TabStop = False
        ToolTip1.SetToolTip(BB000, resources.GetString("BB000.ToolTip"))
        BB001.BackColor = System.Drawing.SystemColors.Control
        BB001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB001.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(BB001, "BB001")
        BB001.ForeColor = System.Drawing.SystemColors.ControlText
        BB001.Name = "BB001"
        BB001.ReadOnly = True
        BB001.TabStop = False
        ToolTip1.SetToolTip(BB001, resources.GetString("BB001.ToolTip"))
        TextBox13.BackColor = System.Drawing.SystemColors.Control
        TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(TextBox13, "TextBox13")
        TextBox13.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox13.Name = "TextBox13"
        TextBox13.ReadOnly = True
        TextBox13.TabStop = False
        TextBox14.BackColor = System.Drawing.SystemColors.Control
        TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(TextBox14, "TextBox14")
        TextBox14.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox14.Name = "TextBox14"
        TextBox14.ReadOnly = True
        TextBox14.TabStop = False
        TextBox16.BackColor = System.Drawing.SystemColors.Control
        TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(TextBox16, "TextBox16")
        TextBox16.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox16.Name = "TextBox16"
        TextBox16.ReadOnly = True
        TextBox16.TabStop = False

    End Sub
End Class
