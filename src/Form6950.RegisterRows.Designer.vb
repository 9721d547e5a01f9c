Partial Class Form6950
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRegisterRows()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6950))
        TextBox18.BackColor = System.Drawing.SystemColors.Control
        TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox18.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        TextBox18.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox18.Name = "TextBox18"
        TextBox18.ReadOnly = True
        TextBox18.TabStop = False
        TextBox20.BackColor = System.Drawing.SystemColors.Control
        TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox20.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        TextBox20.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox20.Name = "TextBox20"
        TextBox20.ReadOnly = True
        TextBox20.TabStop = False
        TextBox22.BackColor = System.Drawing.SystemColors.Control
        TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox22.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        TextBox22.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox22.Name = "TextBox22"
        TextBox22.ReadOnly = True
        TextBox22.TabStop = False
        TextBox24.BackColor = System.Drawing.SystemColors.Control
        TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox24.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        TextBox24.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox24.Name = "TextBox24"
        TextBox24.ReadOnly = True
        TextBox24.TabStop = False
        TextBox26.BackColor = System.Drawing.SystemColors.Control
        TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox26.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        TextBox26.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox26.Name = "TextBox26"
        TextBox26.ReadOnly = True
        TextBox26.TabStop = False
        BB026.BackColor = System.Drawing.SystemColors.Control
        BB026.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB026.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB026, "BB026")
        BB026.ForeColor = System.Drawing.SystemColors.ControlText
        BB026.Name = "BB026"
        BB026.ReadOnly = True
        BB026.TabStop = False
        ToolTip1.SetToolTip(Me.BB026, resources.GetString("BB026.ToolTip"))
        BB027.BackColor = System.Drawing.SystemColors.Control
        BB027.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB027.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB027, "BB027")
        BB027.ForeColor = System.Drawing.SystemColors.ControlText
        BB027.Name = "BB027"
        BB027.ReadOnly = True
        BB027.TabStop = False
        ToolTip1.SetToolTip(Me.BB027, resources.GetString("BB027.ToolTip"))
        BB024.BackColor = System.Drawing.SystemColors.Control
        BB024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB024.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB024, "BB024")
        BB024.ForeColor = System.Drawing.SystemColors.ControlText
        BB024.Name = "BB024"
        BB024.ReadOnly = True
        BB024.TabStop = False
        ToolTip1.SetToolTip(Me.BB024, resources.GetString("BB024.ToolTip"))
        BB025.BackColor = System.Drawing.SystemColors.Control
        BB025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB025.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB025, "BB025")
        BB025.ForeColor = System.Drawing.SystemColors.ControlText
        BB025.Name = "BB025"
        BB025.ReadOnly = True
        BB025.TabStop = False
        ToolTip1.SetToolTip(Me.BB025, resources.GetString("BB025.ToolTip"))
        BB022.BackColor = System.Drawing.SystemColors.Control
        BB022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB022.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB022, "BB022")
        BB022.ForeColor = System.Drawing.SystemColors.ControlText
        BB022.Name = "BB022"
        BB022.ReadOnly = True
        BB022.TabStop = False
        ToolTipCP.SetToolTip(Me.BB022, resources.GetString("BB022.ToolTip"))
        ToolTip1.SetToolTip(Me.BB022, resources.GetString("BB022.ToolTip1"))
        BB023.BackColor = System.Drawing.SystemColors.Control
        BB023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB023.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB023, "BB023")
        BB023.ForeColor = System.Drawing.SystemColors.ControlText
        BB023.Name = "BB023"
        BB023.ReadOnly = True
        BB023.TabStop = False
        ToolTip1.SetToolTip(Me.BB023, resources.GetString("BB023.ToolTip"))
        BB020.BackColor = System.Drawing.SystemColors.Control
        BB020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB020.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB020, "BB020")
        BB020.ForeColor = System.Drawing.SystemColors.ControlText
        BB020.Name = "BB020"
        BB020.ReadOnly = True
        BB020.TabStop = False
        ToolTipCP.SetToolTip(Me.BB020, resources.GetString("BB020.ToolTip"))
        ToolTip1.SetToolTip(Me.BB020, resources.GetString("BB020.ToolTip1"))
        BB021.BackColor = System.Drawing.SystemColors.Control
        BB021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB021.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB021, "BB021")
        BB021.ForeColor = System.Drawing.SystemColors.ControlText
        BB021.Name = "BB021"
        BB021.ReadOnly = True
        BB021.TabStop = False
        ToolTip1.SetToolTip(Me.BB021, resources.GetString("BB021.ToolTip"))
        resources.ApplyResources(Me.WrAllButton, "WrAllButton")
        Me.WrAllButton.Image = My.Resources.Resources.write_chip
        Me.WrAllButton.Name = "WrAllButton"
        ToolTip1.SetToolTip(Me.WrAllButton, resources.GetString("WrAllButton.ToolTip"))
        Me.WrAllButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RdAllButton, "RdAllButton")
        Me.RdAllButton.Image = My.Resources.Resources.read_chip
        Me.RdAllButton.Name = "RdAllButton"
        ToolTip1.SetToolTip(Me.RdAllButton, resources.GetString("RdAllButton.ToolTip"))
        Me.RdAllButton.UseVisualStyleBackColor = True
        GroupBox10.BackColor = System.Drawing.Color.Transparent
        GroupBox10.Controls.Add(Me.TextBox58)
        GroupBox10.Controls.Add(Me.Rd16Button)
        GroupBox10.Controls.Add(Me.TextBox56)
        GroupBox10.Controls.Add(Me.Rd15Button)
        GroupBox10.Controls.Add(Me.TextBox54)
        GroupBox10.Controls.Add(Me.Rd14Button)
        GroupBox10.Controls.Add(Me.TextBox52)
        GroupBox10.Controls.Add(Me.Rd13Button)
        GroupBox10.Controls.Add(Me.TextBox50)
        GroupBox10.Controls.Add(Me.Rd12Button)
        GroupBox10.Controls.Add(Me.TBR16)
        GroupBox10.Controls.Add(Me.TextBox48)
        GroupBox10.Controls.Add(Me.TBR15)
        GroupBox10.Controls.Add(Me.Rd11Button)
        GroupBox10.Controls.Add(Me.TBR14)
        GroupBox10.Controls.Add(Me.TextBox46)
        GroupBox10.Controls.Add(Me.TBR13)
        GroupBox10.Controls.Add(Me.Rd10Button)
        GroupBox10.Controls.Add(Me.TBR12)
        GroupBox10.Controls.Add(Me.TextBox44)
        GroupBox10.Controls.Add(Me.TBR11)
        GroupBox10.Controls.Add(Me.Rd0FButton)
        GroupBox10.Controls.Add(Me.TBR10)
        GroupBox10.Controls.Add(Me.TextBox7)
        GroupBox10.Controls.Add(Me.TBRF)
        GroupBox10.Controls.Add(Me.Rd0EButton)
        GroupBox10.Controls.Add(Me.Wr15Button)
        GroupBox10.Controls.Add(Me.TBRE)
        GroupBox10.Controls.Add(Me.Wr14Button)
        GroupBox10.Controls.Add(Me.ValBox)
        GroupBox10.Controls.Add(Me.Wr13Button)
        GroupBox10.Controls.Add(Me.HexDecGroupBox)
        GroupBox10.Controls.Add(Me.Wr12Button)
        GroupBox10.Controls.Add(Me.REGBox)
        GroupBox10.Controls.Add(Me.Wr11Button)
        GroupBox10.Controls.Add(Me.Rd0BButton)
        GroupBox10.Controls.Add(Me.Wr10Button)
        GroupBox10.Controls.Add(Me.h0BBox)
        GroupBox10.Controls.Add(Me.Wr0FButton)
        GroupBox10.Controls.Add(Me.TBRB)
        GroupBox10.Controls.Add(Me.Wr0EButton)
        GroupBox10.Controls.Add(Me.Wr0DButton)
        GroupBox10.Controls.Add(Me.Wr0CButton)
        GroupBox10.Controls.Add(Me.Wr0BButton)
        GroupBox10.Controls.Add(Me.Wr0AButton)
        GroupBox10.Controls.Add(Me.TextBox5)
        GroupBox10.Controls.Add(Me.Rd0DButton)
        GroupBox10.Controls.Add(Me.TextBox3)
        GroupBox10.Controls.Add(Me.Rd0CButton)
        GroupBox10.Controls.Add(Me.TBRD)
        GroupBox10.Controls.Add(Me.h0ABox)
        GroupBox10.Controls.Add(Me.TBRC)
        GroupBox10.Controls.Add(Me.Rd0AButton)
        GroupBox10.Controls.Add(Me.TBRA)
        GroupBox10.Controls.Add(Me.Wr09Button)
        GroupBox10.Controls.Add(Me.h09Box)
        GroupBox10.Controls.Add(Me.Rd09Button)
        GroupBox10.Controls.Add(Me.TBR9)
        GroupBox10.Controls.Add(Me.Wr08Button)
        GroupBox10.Controls.Add(Me.h08Box)
        GroupBox10.Controls.Add(Me.Rd08Button)
        GroupBox10.Controls.Add(Me.TBR8)
        GroupBox10.Controls.Add(Me.Wr07Button)
        GroupBox10.Controls.Add(Me.h07Box)
        GroupBox10.Controls.Add(Me.Rd07Button)
        GroupBox10.Controls.Add(Me.TBR7)
        GroupBox10.Controls.Add(Me.Wr06Button)
        GroupBox10.Controls.Add(Me.h06Box)
        GroupBox10.Controls.Add(Me.Rd06Button)
        GroupBox10.Controls.Add(Me.TBR6)
        GroupBox10.Controls.Add(Me.Wr05Button)
        GroupBox10.Controls.Add(Me.h05Box)
        GroupBox10.Controls.Add(Me.Rd05Button)
        GroupBox10.Controls.Add(Me.TBR5)
        GroupBox10.Controls.Add(Me.Wr04Button)
        GroupBox10.Controls.Add(Me.h04Box)
        GroupBox10.Controls.Add(Me.Rd04Button)
        GroupBox10.Controls.Add(Me.TBR4)
        GroupBox10.Controls.Add(Me.Wr03Button)
        GroupBox10.Controls.Add(Me.h03Box)
        GroupBox10.Controls.Add(Me.Rd03Button)
        GroupBox10.Controls.Add(Me.TBR3)
        GroupBox10.Controls.Add(Me.Wr02Button)
        GroupBox10.Controls.Add(Me.h02Box)
        GroupBox10.Controls.Add(Me.Rd02Button)
        GroupBox10.Controls.Add(Me.TBR2)
        GroupBox10.Controls.Add(Me.Wr01Button)
        GroupBox10.Controls.Add(Me.h01Box)
        GroupBox10.Controls.Add(Me.Rd01Button)
        GroupBox10.Controls.Add(Me.TBR1)
        GroupBox10.Controls.Add(Me.Rd00Button)
        GroupBox10.Controls.Add(Me.h00Box)
        GroupBox10.Controls.Add(Me.TBR0)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        GroupBox10.Name = "GroupBox10"
        GroupBox10.TabStop = False
        TextBox58.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox58, "TextBox58")
        TextBox58.Name = "TextBox58"
        TextBox58.ReadOnly = True
        TextBox58.TabStop = False
        resources.ApplyResources(Me.Rd16Button, "Rd16Button")
        Me.Rd16Button.Name = "Rd16Button"
        Me.Rd16Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd16Button, resources.GetString("Rd16Button.ToolTip"))
        Me.Rd16Button.UseVisualStyleBackColor = True
        TextBox56.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox56, "TextBox56")
        TextBox56.Name = "TextBox56"
        TextBox56.ReadOnly = True
        TextBox56.TabStop = False
        resources.ApplyResources(Me.Rd15Button, "Rd15Button")
        Me.Rd15Button.Name = "Rd15Button"
        Me.Rd15Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd15Button, resources.GetString("Rd15Button.ToolTip"))
        Me.Rd15Button.UseVisualStyleBackColor = True
        TextBox54.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox54, "TextBox54")
        TextBox54.Name = "TextBox54"
        TextBox54.ReadOnly = True
        TextBox54.TabStop = False
        resources.ApplyResources(Me.Rd14Button, "Rd14Button")
        Me.Rd14Button.Name = "Rd14Button"
        Me.Rd14Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd14Button, resources.GetString("Rd14Button.ToolTip"))
        Me.Rd14Button.UseVisualStyleBackColor = True
        TextBox52.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox52, "TextBox52")
        TextBox52.Name = "TextBox52"
        TextBox52.ReadOnly = True
        TextBox52.TabStop = False
        resources.ApplyResources(Me.Rd13Button, "Rd13Button")
        Me.Rd13Button.Name = "Rd13Button"
        Me.Rd13Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd13Button, resources.GetString("Rd13Button.ToolTip"))
        Me.Rd13Button.UseVisualStyleBackColor = True
        TextBox50.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox50, "TextBox50")
        TextBox50.Name = "TextBox50"
        TextBox50.ReadOnly = True
        TextBox50.TabStop = False
        resources.ApplyResources(Me.Rd12Button, "Rd12Button")
        Me.Rd12Button.Name = "Rd12Button"
        Me.Rd12Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd12Button, resources.GetString("Rd12Button.ToolTip"))
        Me.Rd12Button.UseVisualStyleBackColor = True
        TBR16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR16, "TBR16")
        Me.TBR16.Name = "TBR16"
        Me.TBR16.ReadOnly = True
        Me.TBR16.TabStop = False
        ToolTip1.SetToolTip(Me.TBR16, resources.GetString("TBR16.ToolTip"))
        TextBox48.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox48, "TextBox48")
        TextBox48.Name = "TextBox48"
        TextBox48.ReadOnly = True
        TextBox48.TabStop = False
        TBR15.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR15, "TBR15")
        Me.TBR15.Name = "TBR15"
        ToolTip1.SetToolTip(Me.TBR15, resources.GetString("TBR15.ToolTip"))
        resources.ApplyResources(Me.Rd11Button, "Rd11Button")
        Me.Rd11Button.Name = "Rd11Button"
        Me.Rd11Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd11Button, resources.GetString("Rd11Button.ToolTip"))
        Me.Rd11Button.UseVisualStyleBackColor = True
        TBR14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR14, "TBR14")
        Me.TBR14.Name = "TBR14"
        ToolTipCP.SetToolTip(Me.TBR14, resources.GetString("TBR14.ToolTip"))
        TextBox46.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox46, "TextBox46")
        TextBox46.Name = "TextBox46"
        TextBox46.ReadOnly = True
        TextBox46.TabStop = False
        TBR13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR13, "TBR13")
        Me.TBR13.Name = "TBR13"
        ToolTip1.SetToolTip(Me.TBR13, resources.GetString("TBR13.ToolTip"))
        resources.ApplyResources(Me.Rd10Button, "Rd10Button")
        Me.Rd10Button.Name = "Rd10Button"
        Me.Rd10Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd10Button, resources.GetString("Rd10Button.ToolTip"))
        Me.Rd10Button.UseVisualStyleBackColor = True
        TBR12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR12, "TBR12")
        Me.TBR12.Name = "TBR12"
        ToolTip1.SetToolTip(Me.TBR12, resources.GetString("TBR12.ToolTip"))
        TextBox44.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox44, "TextBox44")
        TextBox44.Name = "TextBox44"
        TextBox44.ReadOnly = True
        TextBox44.TabStop = False
        TBR11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR11, "TBR11")
        Me.TBR11.Name = "TBR11"
        ToolTipCP.SetToolTip(Me.TBR11, resources.GetString("TBR11.ToolTip"))
        resources.ApplyResources(Me.Rd0FButton, "Rd0FButton")
        Me.Rd0FButton.Name = "Rd0FButton"
        Me.Rd0FButton.TabStop = False
        ToolTip1.SetToolTip(Me.Rd0FButton, resources.GetString("Rd0FButton.ToolTip"))
        Me.Rd0FButton.UseVisualStyleBackColor = True
        TBR10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR10, "TBR10")
        Me.TBR10.Name = "TBR10"
        ToolTipCP.SetToolTip(Me.TBR10, resources.GetString("TBR10.ToolTip"))
        TextBox7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        TextBox7.Name = "TextBox7"
        TextBox7.ReadOnly = True
        TextBox7.TabStop = False
        TBRF.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBRF, "TBRF")
        Me.TBRF.Name = "TBRF"
        ToolTip1.SetToolTip(Me.TBRF, resources.GetString("TBRF.ToolTip"))
        resources.ApplyResources(Me.Rd0EButton, "Rd0EButton")
        Me.Rd0EButton.Name = "Rd0EButton"
        Me.Rd0EButton.TabStop = False
        ToolTip1.SetToolTip(Me.Rd0EButton, resources.GetString("Rd0EButton.ToolTip"))
        Me.Rd0EButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr15Button, "Wr15Button")
        Me.Wr15Button.Name = "Wr15Button"
        Me.Wr15Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr15Button, resources.GetString("Wr15Button.ToolTip"))
        Me.Wr15Button.UseVisualStyleBackColor = True
        TBRE.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBRE, "TBRE")
        Me.TBRE.Name = "TBRE"
        ToolTip1.SetToolTip(Me.TBRE, resources.GetString("TBRE.ToolTip"))
        resources.ApplyResources(Me.Wr14Button, "Wr14Button")
        Me.Wr14Button.Name = "Wr14Button"
        Me.Wr14Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr14Button, resources.GetString("Wr14Button.ToolTip"))
        Me.Wr14Button.UseVisualStyleBackColor = True
        ValBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ValBox, "ValBox")
        Me.ValBox.Name = "ValBox"
        Me.ValBox.ReadOnly = True
        Me.ValBox.TabStop = False
        resources.ApplyResources(Me.Wr13Button, "Wr13Button")
        Me.Wr13Button.Name = "Wr13Button"
        Me.Wr13Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr13Button, resources.GetString("Wr13Button.ToolTip"))
        Me.Wr13Button.UseVisualStyleBackColor = True
        HexDecGroupBox.BackColor = System.Drawing.Color.Transparent
        HexDecGroupBox.Controls.Add(Me.DecButton)
        HexDecGroupBox.Controls.Add(Me.HexButton)
        resources.ApplyResources(Me.HexDecGroupBox, "HexDecGroupBox")
        HexDecGroupBox.Name = "HexDecGroupBox"
        HexDecGroupBox.TabStop = False
        resources.ApplyResources(Me.DecButton, "DecButton")
        Me.DecButton.Name = "DecButton"
        Me.DecButton.TabStop = True
        ToolTip1.SetToolTip(Me.DecButton, resources.GetString("DecButton.ToolTip"))
        Me.DecButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.HexButton, "HexButton")
        Me.HexButton.Checked = True
        Me.HexButton.Name = "HexButton"
        Me.HexButton.TabStop = True
        ToolTip1.SetToolTip(Me.HexButton, resources.GetString("HexButton.ToolTip"))
        Me.HexButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr12Button, "Wr12Button")
        Me.Wr12Button.Name = "Wr12Button"
        Me.Wr12Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr12Button, resources.GetString("Wr12Button.ToolTip"))
        Me.Wr12Button.UseVisualStyleBackColor = True
        REGBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.REGBox, "REGBox")
        Me.REGBox.Name = "REGBox"
        Me.REGBox.ReadOnly = True
        Me.REGBox.TabStop = False
        resources.ApplyResources(Me.Wr11Button, "Wr11Button")
        Me.Wr11Button.Name = "Wr11Button"
        Me.Wr11Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr11Button, resources.GetString("Wr11Button.ToolTip"))
        Me.Wr11Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Rd0BButton, "Rd0BButton")
        Me.Rd0BButton.Name = "Rd0BButton"
        Me.Rd0BButton.TabStop = False
        ToolTip1.SetToolTip(Me.Rd0BButton, resources.GetString("Rd0BButton.ToolTip"))
        Me.Rd0BButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr10Button, "Wr10Button")
        Me.Wr10Button.Name = "Wr10Button"
        Me.Wr10Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr10Button, resources.GetString("Wr10Button.ToolTip"))
        Me.Wr10Button.UseVisualStyleBackColor = True
        h0BBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h0BBox, "h0BBox")
        Me.h0BBox.Name = "h0BBox"
        Me.h0BBox.ReadOnly = True
        Me.h0BBox.TabStop = False
        resources.ApplyResources(Me.Wr0FButton, "Wr0FButton")
        Me.Wr0FButton.Name = "Wr0FButton"
        Me.Wr0FButton.TabStop = False
        ToolTip1.SetToolTip(Me.Wr0FButton, resources.GetString("Wr0FButton.ToolTip"))
        Me.Wr0FButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBRB, "TBRB")
        Me.TBRB.Name = "TBRB"
        ToolTip1.SetToolTip(Me.TBRB, resources.GetString("TBRB.ToolTip"))
        resources.ApplyResources(Me.Wr0EButton, "Wr0EButton")
        Me.Wr0EButton.Name = "Wr0EButton"
        Me.Wr0EButton.TabStop = False
        ToolTip1.SetToolTip(Me.Wr0EButton, resources.GetString("Wr0EButton.ToolTip"))
        Me.Wr0EButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr0DButton, "Wr0DButton")
        Me.Wr0DButton.Name = "Wr0DButton"
        Me.Wr0DButton.TabStop = False
        ToolTip1.SetToolTip(Me.Wr0DButton, resources.GetString("Wr0DButton.ToolTip"))
        Me.Wr0DButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr0CButton, "Wr0CButton")
        Me.Wr0CButton.Name = "Wr0CButton"
        Me.Wr0CButton.TabStop = False
        ToolTip1.SetToolTip(Me.Wr0CButton, resources.GetString("Wr0CButton.ToolTip"))
        Me.Wr0CButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr0BButton, "Wr0BButton")
        Me.Wr0BButton.Name = "Wr0BButton"
        Me.Wr0BButton.TabStop = False
        ToolTip1.SetToolTip(Me.Wr0BButton, resources.GetString("Wr0BButton.ToolTip"))
        Me.Wr0BButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr0AButton, "Wr0AButton")
        Me.Wr0AButton.Name = "Wr0AButton"
        Me.Wr0AButton.TabStop = False
        ToolTip1.SetToolTip(Me.Wr0AButton, resources.GetString("Wr0AButton.ToolTip"))
        Me.Wr0AButton.UseVisualStyleBackColor = True
        TextBox5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        TextBox5.Name = "TextBox5"
        TextBox5.ReadOnly = True
        TextBox5.TabStop = False
        resources.ApplyResources(Me.Rd0DButton, "Rd0DButton")
        Me.Rd0DButton.Name = "Rd0DButton"
        Me.Rd0DButton.TabStop = False
        ToolTip1.SetToolTip(Me.Rd0DButton, resources.GetString("Rd0DButton.ToolTip"))
        Me.Rd0DButton.UseVisualStyleBackColor = True
        TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        TextBox3.Name = "TextBox3"
        TextBox3.ReadOnly = True
        TextBox3.TabStop = False
        resources.ApplyResources(Me.Rd0CButton, "Rd0CButton")
        Me.Rd0CButton.Name = "Rd0CButton"
        Me.Rd0CButton.TabStop = False
        ToolTip1.SetToolTip(Me.Rd0CButton, resources.GetString("Rd0CButton.ToolTip"))
        Me.Rd0CButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBRD, "TBRD")
        Me.TBRD.Name = "TBRD"
        ToolTip1.SetToolTip(Me.TBRD, resources.GetString("TBRD.ToolTip"))
        h0ABox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h0ABox, "h0ABox")
        Me.h0ABox.Name = "h0ABox"
        Me.h0ABox.ReadOnly = True
        Me.h0ABox.TabStop = False
        resources.ApplyResources(Me.TBRC, "TBRC")
        Me.TBRC.Name = "TBRC"
        ToolTipCP.SetToolTip(Me.TBRC, resources.GetString("TBRC.ToolTip"))
        resources.ApplyResources(Me.Rd0AButton, "Rd0AButton")
        Me.Rd0AButton.Name = "Rd0AButton"
        Me.Rd0AButton.TabStop = False
        ToolTip1.SetToolTip(Me.Rd0AButton, resources.GetString("Rd0AButton.ToolTip"))
        Me.Rd0AButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBRA, "TBRA")
        Me.TBRA.Name = "TBRA"
        ToolTip1.SetToolTip(Me.TBRA, resources.GetString("TBRA.ToolTip"))
        resources.ApplyResources(Me.Wr09Button, "Wr09Button")
        Me.Wr09Button.Name = "Wr09Button"
        Me.Wr09Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr09Button, resources.GetString("Wr09Button.ToolTip"))
        Me.Wr09Button.UseVisualStyleBackColor = True
        h09Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h09Box, "h09Box")
        Me.h09Box.Name = "h09Box"
        Me.h09Box.ReadOnly = True
        Me.h09Box.TabStop = False
        resources.ApplyResources(Me.Rd09Button, "Rd09Button")
        Me.Rd09Button.Name = "Rd09Button"
        Me.Rd09Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd09Button, resources.GetString("Rd09Button.ToolTip"))
        Me.Rd09Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR9, "TBR9")
        Me.TBR9.Name = "TBR9"
        ToolTip1.SetToolTip(Me.TBR9, resources.GetString("TBR9.ToolTip"))
        resources.ApplyResources(Me.Wr08Button, "Wr08Button")
        Me.Wr08Button.Name = "Wr08Button"
        Me.Wr08Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr08Button, resources.GetString("Wr08Button.ToolTip"))
        Me.Wr08Button.UseVisualStyleBackColor = True
        h08Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h08Box, "h08Box")
        Me.h08Box.Name = "h08Box"
        Me.h08Box.ReadOnly = True
        Me.h08Box.TabStop = False
        resources.ApplyResources(Me.Rd08Button, "Rd08Button")
        Me.Rd08Button.Name = "Rd08Button"
        Me.Rd08Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd08Button, resources.GetString("Rd08Button.ToolTip"))
        Me.Rd08Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR8, "TBR8")
        Me.TBR8.Name = "TBR8"
        ToolTip1.SetToolTip(Me.TBR8, resources.GetString("TBR8.ToolTip"))
        resources.ApplyResources(Me.Wr07Button, "Wr07Button")
        Me.Wr07Button.Name = "Wr07Button"
        Me.Wr07Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr07Button, resources.GetString("Wr07Button.ToolTip"))
        Me.Wr07Button.UseVisualStyleBackColor = True
        h07Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h07Box, "h07Box")
        Me.h07Box.Name = "h07Box"
        Me.h07Box.ReadOnly = True
        Me.h07Box.TabStop = False
        resources.ApplyResources(Me.Rd07Button, "Rd07Button")
        Me.Rd07Button.Name = "Rd07Button"
        Me.Rd07Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd07Button, resources.GetString("Rd07Button.ToolTip"))
        Me.Rd07Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR7, "TBR7")
        Me.TBR7.Name = "TBR7"
        ToolTipCP.SetToolTip(Me.TBR7, resources.GetString("TBR7.ToolTip"))
        resources.ApplyResources(Me.Wr06Button, "Wr06Button")
        Me.Wr06Button.Name = "Wr06Button"
        Me.Wr06Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr06Button, resources.GetString("Wr06Button.ToolTip"))
        Me.Wr06Button.UseVisualStyleBackColor = True
        h06Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h06Box, "h06Box")
        Me.h06Box.Name = "h06Box"
        Me.h06Box.ReadOnly = True
        Me.h06Box.TabStop = False
        resources.ApplyResources(Me.Rd06Button, "Rd06Button")
        Me.Rd06Button.Name = "Rd06Button"
        Me.Rd06Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd06Button, resources.GetString("Rd06Button.ToolTip"))
        Me.Rd06Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR6, "TBR6")
        Me.TBR6.Name = "TBR6"
        ToolTip1.SetToolTip(Me.TBR6, resources.GetString("TBR6.ToolTip"))
        resources.ApplyResources(Me.Wr05Button, "Wr05Button")
        Me.Wr05Button.Name = "Wr05Button"
        Me.Wr05Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr05Button, resources.GetString("Wr05Button.ToolTip"))
        Me.Wr05Button.UseVisualStyleBackColor = True
        h05Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h05Box, "h05Box")
        Me.h05Box.Name = "h05Box"
        Me.h05Box.ReadOnly = True
        Me.h05Box.TabStop = False
        resources.ApplyResources(Me.Rd05Button, "Rd05Button")
        Me.Rd05Button.Name = "Rd05Button"
        Me.Rd05Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd05Button, resources.GetString("Rd05Button.ToolTip"))
        Me.Rd05Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR5, "TBR5")
        Me.TBR5.Name = "TBR5"
        ToolTip1.SetToolTip(Me.TBR5, resources.GetString("TBR5.ToolTip"))
        resources.ApplyResources(Me.Wr04Button, "Wr04Button")
        Me.Wr04Button.Name = "Wr04Button"
        Me.Wr04Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr04Button, resources.GetString("Wr04Button.ToolTip"))
        Me.Wr04Button.UseVisualStyleBackColor = True
        h04Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h04Box, "h04Box")
        Me.h04Box.Name = "h04Box"
        Me.h04Box.ReadOnly = True
        Me.h04Box.TabStop = False
        resources.ApplyResources(Me.Rd04Button, "Rd04Button")
        Me.Rd04Button.Name = "Rd04Button"
        Me.Rd04Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd04Button, resources.GetString("Rd04Button.ToolTip"))
        Me.Rd04Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR4, "TBR4")
        Me.TBR4.Name = "TBR4"
        ToolTip1.SetToolTip(Me.TBR4, resources.GetString("TBR4.ToolTip"))
        resources.ApplyResources(Me.Wr03Button, "Wr03Button")
        Me.Wr03Button.Name = "Wr03Button"
        Me.Wr03Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr03Button, resources.GetString("Wr03Button.ToolTip"))
        Me.Wr03Button.UseVisualStyleBackColor = True
        h03Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h03Box, "h03Box")
        Me.h03Box.Name = "h03Box"
        Me.h03Box.ReadOnly = True
        Me.h03Box.TabStop = False
        resources.ApplyResources(Me.Rd03Button, "Rd03Button")
        Me.Rd03Button.Name = "Rd03Button"
        Me.Rd03Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd03Button, resources.GetString("Rd03Button.ToolTip"))
        Me.Rd03Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR3, "TBR3")
        Me.TBR3.Name = "TBR3"
        ToolTip1.SetToolTip(Me.TBR3, resources.GetString("TBR3.ToolTip"))
        resources.ApplyResources(Me.Wr02Button, "Wr02Button")
        Me.Wr02Button.Name = "Wr02Button"
        Me.Wr02Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr02Button, resources.GetString("Wr02Button.ToolTip"))
        Me.Wr02Button.UseVisualStyleBackColor = True
        h02Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h02Box, "h02Box")
        Me.h02Box.Name = "h02Box"
        Me.h02Box.ReadOnly = True
        Me.h02Box.TabStop = False
        resources.ApplyResources(Me.Rd02Button, "Rd02Button")
        Me.Rd02Button.Name = "Rd02Button"
        Me.Rd02Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd02Button, resources.GetString("Rd02Button.ToolTip"))
        Me.Rd02Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR2, "TBR2")
        Me.TBR2.Name = "TBR2"
        ToolTip1.SetToolTip(Me.TBR2, resources.GetString("TBR2.ToolTip"))
        resources.ApplyResources(Me.Wr01Button, "Wr01Button")
        Me.Wr01Button.Name = "Wr01Button"
        Me.Wr01Button.TabStop = False
        ToolTip1.SetToolTip(Me.Wr01Button, resources.GetString("Wr01Button.ToolTip"))
        Me.Wr01Button.UseVisualStyleBackColor = True
        h01Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h01Box, "h01Box")
        Me.h01Box.Name = "h01Box"
        Me.h01Box.ReadOnly = True
        Me.h01Box.TabStop = False
        resources.ApplyResources(Me.Rd01Button, "Rd01Button")
        Me.Rd01Button.Name = "Rd01Button"
        Me.Rd01Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd01Button, resources.GetString("Rd01Button.ToolTip"))
        Me.Rd01Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR1, "TBR1")
        Me.TBR1.Name = "TBR1"
        ToolTip1.SetToolTip(Me.TBR1, resources.GetString("TBR1.ToolTip"))
        resources.ApplyResources(Me.Rd00Button, "Rd00Button")
        Me.Rd00Button.Name = "Rd00Button"
        Me.Rd00Button.TabStop = False
        ToolTip1.SetToolTip(Me.Rd00Button, resources.GetString("Rd00Button.ToolTip"))
        Me.Rd00Button.UseVisualStyleBackColor = True
        h00Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h00Box, "h00Box")
        Me.h00Box.Name = "h00Box"
        Me.h00Box.ReadOnly = True
        Me.h00Box.TabStop = False
        TBR0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR0, "TBR0")
        Me.TBR0.Name = "TBR0"
        Me.TBR0.ReadOnly = True
        Me.TBR0.TabStop = False
        ToolTip1.SetToolTip(Me.TBR0, resources.GetString("TBR0.ToolTip"))
        HiddenTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        HiddenTabPage.Controls.Add(Me.setFileMsgSaveButton)
        HiddenTabPage.Controls.Add(Me.Label85)
        HiddenTabPage.Controls.Add(Me.setFileMsgTextBox)
        HiddenTabPage.Controls.Add(Me.Label2)
        HiddenTabPage.Controls.Add(Me.GroupBox18)
        HiddenTabPage.Controls.Add(Me.GroupBox7)
        HiddenTabPage.Controls.Add(Me.WrAllHiddenButton)
        HiddenTabPage.Controls.Add(Me.RdAllHiddenButton)
        HiddenTabPage.Controls.Add(Me.GroupBox8)
        resources.ApplyResources(Me.HiddenTabPage, "HiddenTabPage")
        HiddenTabPage.Name = "HiddenTabPage"
        HiddenTabPage.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.setFileMsgSaveButton, "setFileMsgSaveButton")
        Me.setFileMsgSaveButton.Name = "setFileMsgSaveButton"
        Me.setFileMsgSaveButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        Me.setFileMsgTextBox.AcceptsReturn = True
        Me.setFileMsgTextBox.AcceptsTab = True
        Me.setFileMsgTextBox.AllowDrop = True
        resources.ApplyResources(Me.setFileMsgTextBox, "setFileMsgTextBox")
        Me.setFileMsgTextBox.Name = "setFileMsgTextBox"
        Label2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label2, "Label2")
        Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Label2.Name = "Label2"
        GroupBox18.BackColor = System.Drawing.Color.Transparent
        GroupBox18.Controls.Add(Me.LmNormBox)
        GroupBox18.Controls.Add(Me.Qfilt4Box)
        GroupBox18.Controls.Add(Me.Label74)
        GroupBox18.Controls.Add(Me.Label79)
        GroupBox18.Controls.Add(Me.Label111)
        GroupBox18.Controls.Add(Me.R1factExpertBox)
        GroupBox18.Controls.Add(Me.Label110)
        GroupBox18.Controls.Add(Me.P2factExpertBox)
        GroupBox18.Controls.Add(Me.Label109)
        GroupBox18.Controls.Add(Me.P1factExpertBox)
        GroupBox18.Controls.Add(Me.Label108)
        GroupBox18.Controls.Add(Me.Z1factExpertBox)
        GroupBox18.Controls.Add(Me.Label107)
        GroupBox18.Controls.Add(Me.FiltTypeExpertBox)
        GroupBox18.Controls.Add(Me.Label102)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        GroupBox18.Name = "GroupBox18"
        GroupBox18.TabStop = False
        resources.ApplyResources(Me.LmNormBox, "LmNormBox")
        Me.LmNormBox.Name = "LmNormBox"
        ToolTip1.SetToolTip(Me.LmNormBox, resources.GetString("LmNormBox.ToolTip"))
        resources.ApplyResources(Me.Qfilt4Box, "Qfilt4Box")
        Me.Qfilt4Box.Name = "Qfilt4Box"
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        resources.ApplyResources(Me.R1factExpertBox, "R1factExpertBox")
        Me.R1factExpertBox.Name = "R1factExpertBox"
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        resources.ApplyResources(Me.P2factExpertBox, "P2factExpertBox")
        Me.P2factExpertBox.Name = "P2factExpertBox"
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        resources.ApplyResources(Me.P1factExpertBox, "P1factExpertBox")
        Me.P1factExpertBox.Name = "P1factExpertBox"
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        resources.ApplyResources(Me.Z1factExpertBox, "Z1factExpertBox")
        Me.Z1factExpertBox.Name = "Z1factExpertBox"
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        Me.FiltTypeExpertBox.AllowDrop = True
        resources.ApplyResources(Me.FiltTypeExpertBox, "FiltTypeExpertBox")
        Me.FiltTypeExpertBox.FormattingEnabled = True
        Me.FiltTypeExpertBox.Items.AddRange(New Object() {resources.GetString("FiltTypeExpertBox.Items"), resources.GetString("FiltTypeExpertBox.Items1"), resources.GetString("FiltTypeExpertBox.Items2"), resources.GetString("FiltTypeExpertBox.Items3")})
        Me.FiltTypeExpertBox.Name = "FiltTypeExpertBox"
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        GroupBox7.BackColor = System.Drawing.Color.Transparent
        GroupBox7.Controls.Add(Me.BB216)
        GroupBox7.Controls.Add(Me.BB217)
        GroupBox7.Controls.Add(Me.BB214)
        GroupBox7.Controls.Add(Me.BB215)
        GroupBox7.Controls.Add(Me.BB212)
        GroupBox7.Controls.Add(Me.BB213)
        GroupBox7.Controls.Add(Me.BB210)
        GroupBox7.Controls.Add(Me.BB211)
        GroupBox7.Controls.Add(Me.BB206)
        GroupBox7.Controls.Add(Me.BB207)
        GroupBox7.Controls.Add(Me.BB204)
        GroupBox7.Controls.Add(Me.BB205)
        GroupBox7.Controls.Add(Me.BB202)
        GroupBox7.Controls.Add(Me.BB203)
        GroupBox7.Controls.Add(Me.BB200)
        GroupBox7.Controls.Add(Me.BB201)
        GroupBox7.Controls.Add(Me.TextBox100)
        GroupBox7.Controls.Add(Me.TextBox101)
        GroupBox7.Controls.Add(Me.TextBox102)
        GroupBox7.Controls.Add(Me.TextBox103)
        GroupBox7.Controls.Add(Me.TextBox104)
        GroupBox7.Controls.Add(Me.TextBox105)
        GroupBox7.Controls.Add(Me.TextBox106)
        GroupBox7.Controls.Add(Me.TextBox107)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        GroupBox7.Name = "GroupBox7"
        GroupBox7.TabStop = False
        BB216.BackColor = System.Drawing.SystemColors.Control
        BB216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB216.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB216, "BB216")
        BB216.ForeColor = System.Drawing.SystemColors.ControlText
        BB216.Name = "BB216"
        BB216.ReadOnly = True
        BB216.TabStop = False
        ToolTip1.SetToolTip(Me.BB216, resources.GetString("BB216.ToolTip"))
        BB217.BackColor = System.Drawing.SystemColors.Control
        BB217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB217.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB217, "BB217")
        BB217.ForeColor = System.Drawing.SystemColors.ControlText
        BB217.Name = "BB217"
        BB217.ReadOnly = True
        BB217.TabStop = False
        ToolTipCP.SetToolTip(Me.BB217, resources.GetString("BB217.ToolTip"))
        ToolTip1.SetToolTip(Me.BB217, resources.GetString("BB217.ToolTip1"))
        BB214.BackColor = System.Drawing.SystemColors.Control
        BB214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB214.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB214, "BB214")
        BB214.ForeColor = System.Drawing.SystemColors.ControlText
        BB214.Name = "BB214"
        BB214.ReadOnly = True
        BB214.TabStop = False
        ToolTip1.SetToolTip(Me.BB214, resources.GetString("BB214.ToolTip"))
        BB215.BackColor = System.Drawing.SystemColors.Control
        BB215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB215.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB215, "BB215")
        BB215.ForeColor = System.Drawing.SystemColors.ControlText
        BB215.Name = "BB215"
        BB215.ReadOnly = True
        BB215.TabStop = False
        ToolTip1.SetToolTip(Me.BB215, resources.GetString("BB215.ToolTip"))
        BB212.BackColor = System.Drawing.SystemColors.Control
        BB212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB212.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB212, "BB212")
        BB212.ForeColor = System.Drawing.SystemColors.ControlText
        BB212.Name = "BB212"
        BB212.ReadOnly = True
        BB212.TabStop = False
        ToolTip1.SetToolTip(Me.BB212, resources.GetString("BB212.ToolTip"))
        BB213.BackColor = System.Drawing.SystemColors.Control
        BB213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB213.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB213, "BB213")
        BB213.ForeColor = System.Drawing.SystemColors.ControlText
        BB213.Name = "BB213"
        BB213.ReadOnly = True
        BB213.TabStop = False
        ToolTip1.SetToolTip(Me.BB213, resources.GetString("BB213.ToolTip"))
        BB210.BackColor = System.Drawing.SystemColors.Control
        BB210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB210.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB210, "BB210")
        BB210.ForeColor = System.Drawing.SystemColors.ControlText
        BB210.Name = "BB210"
        BB210.ReadOnly = True
        BB210.TabStop = False
        ToolTip1.SetToolTip(Me.BB210, resources.GetString("BB210.ToolTip"))
        BB211.BackColor = System.Drawing.SystemColors.Control
        BB211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB211.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB211, "BB211")
        BB211.ForeColor = System.Drawing.SystemColors.ControlText
        BB211.Name = "BB211"
        BB211.ReadOnly = True
        BB211.TabStop = False
        ToolTip1.SetToolTip(Me.BB211, resources.GetString("BB211.ToolTip"))
        BB206.BackColor = System.Drawing.SystemColors.Control
        BB206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB206.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB206, "BB206")
        BB206.ForeColor = System.Drawing.SystemColors.ControlText
        BB206.Name = "BB206"
        BB206.ReadOnly = True
        BB206.TabStop = False
        ToolTip1.SetToolTip(Me.BB206, resources.GetString("BB206.ToolTip"))
        BB207.BackColor = System.Drawing.SystemColors.Control
        BB207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB207.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB207, "BB207")
        BB207.ForeColor = System.Drawing.SystemColors.ControlText
        BB207.Name = "BB207"
        BB207.ReadOnly = True
        BB207.TabStop = False
        ToolTip1.SetToolTip(Me.BB207, resources.GetString("BB207.ToolTip"))
        BB204.BackColor = System.Drawing.SystemColors.Control
        BB204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB204.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB204, "BB204")
        BB204.ForeColor = System.Drawing.SystemColors.ControlText
        BB204.Name = "BB204"
        BB204.ReadOnly = True
        BB204.TabStop = False
        ToolTip1.SetToolTip(Me.BB204, resources.GetString("BB204.ToolTip"))
        BB205.BackColor = System.Drawing.SystemColors.Control
        BB205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB205.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB205, "BB205")
        BB205.ForeColor = System.Drawing.SystemColors.ControlText
        BB205.Name = "BB205"
        BB205.ReadOnly = True
        BB205.TabStop = False
        ToolTip1.SetToolTip(Me.BB205, resources.GetString("BB205.ToolTip"))
        BB202.BackColor = System.Drawing.SystemColors.Control
        BB202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB202.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB202, "BB202")
        BB202.ForeColor = System.Drawing.SystemColors.ControlText
        BB202.Name = "BB202"
        BB202.ReadOnly = True
        BB202.TabStop = False
        ToolTip1.SetToolTip(Me.BB202, resources.GetString("BB202.ToolTip"))
        BB203.BackColor = System.Drawing.SystemColors.Control
        BB203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB203.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB203, "BB203")
        BB203.ForeColor = System.Drawing.SystemColors.ControlText
        BB203.Name = "BB203"
        BB203.ReadOnly = True
        BB203.TabStop = False
        ToolTipCPActive.SetToolTip(Me.BB203, resources.GetString("BB203.ToolTip"))
        ToolTip1.SetToolTip(Me.BB203, resources.GetString("BB203.ToolTip1"))
        BB200.BackColor = System.Drawing.SystemColors.Control
        BB200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB200.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB200, "BB200")
        BB200.ForeColor = System.Drawing.SystemColors.ControlText
        BB200.Name = "BB200"
        BB200.ReadOnly = True
        BB200.TabStop = False
        ToolTipCP.SetToolTip(Me.BB200, resources.GetString("BB200.ToolTip"))
        ToolTip1.SetToolTip(Me.BB200, resources.GetString("BB200.ToolTip1"))
        BB201.BackColor = System.Drawing.SystemColors.Control
        BB201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        BB201.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB201, "BB201")
        BB201.ForeColor = System.Drawing.SystemColors.ControlText
        BB201.Name = "BB201"
        BB201.ReadOnly = True
        BB201.TabStop = False
        ToolTip1.SetToolTip(Me.BB201, resources.GetString("BB201.ToolTip"))
        TextBox100.BackColor = System.Drawing.SystemColors.Control
        TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox100.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox100, "TextBox100")
        TextBox100.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox100.Name = "TextBox100"
        TextBox100.ReadOnly = True
        TextBox100.TabStop = False
        TextBox101.BackColor = System.Drawing.SystemColors.Control
        TextBox101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TextBox101.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox101, "TextBox101")
        TextBox101.ForeColor = System.Drawing.SystemColors.ControlText
        TextBox101.Name = "TextBox101"
        TextBox101.ReadOnly = True
        TextBox101.TabStop = False

    End Sub

#End Region


End Class
