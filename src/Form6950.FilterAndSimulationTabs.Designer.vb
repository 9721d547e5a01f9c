#Region "Imports"

Imports System
Imports System.Text
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6


#End Region

#Region "Form Class"
Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFilterAndSimulationTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6950))
        Dim TextAnnotation1 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
        Dim AnnotationGroup1 As System.Windows.Forms.DataVisualization.Charting.AnnotationGroup = New System.Windows.Forms.DataVisualization.Charting.AnnotationGroup()
        Dim TextAnnotation2 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
        Dim TextAnnotation3 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        '
        'RDsgnLockBox
        '
        resources.ApplyResources(Me.RDsgnLockBox, "RDsgnLockBox")
        Me.RDsgnLockBox.Name = "RDsgnLockBox"
        Me.RDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RDsgnLockBox, resources.GetString("RDsgnLockBox.ToolTip"))
        Me.RDsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Name = "Label27"
        '
        'NDsgnBox
        '
        resources.ApplyResources(Me.NDsgnBox, "NDsgnBox")
        Me.NDsgnBox.Name = "NDsgnBox"
        Me.ToolTip1.SetToolTip(Me.NDsgnBox, resources.GetString("NDsgnBox.ToolTip"))
        '
        'NDsgnLockBox
        '
        resources.ApplyResources(Me.NDsgnLockBox, "NDsgnLockBox")
        Me.NDsgnLockBox.Name = "NDsgnLockBox"
        Me.NDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NDsgnLockBox, resources.GetString("NDsgnLockBox.ToolTip"))
        Me.NDsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Name = "Label29"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.LKWINDsgnLockBox)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.FILTRDsgnLockBox)
        Me.TabPage3.Controls.Add(Me.Label122)
        Me.TabPage3.Controls.Add(Me.FILTVDsgnLockBox)
        Me.TabPage3.Controls.Add(Me.LKWINDsgnBox)
        Me.TabPage3.Controls.Add(Me.FILTVDsgnBox)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.FILTRDsgnBox)
        Me.TabPage3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        '
        'LKWINDsgnLockBox
        '
        resources.ApplyResources(Me.LKWINDsgnLockBox, "LKWINDsgnLockBox")
        Me.LKWINDsgnLockBox.Name = "LKWINDsgnLockBox"
        Me.LKWINDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnLockBox, resources.GetString("LKWINDsgnLockBox.ToolTip"))
        Me.LKWINDsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Name = "Label26"
        '
        'FILTRDsgnLockBox
        '
        resources.ApplyResources(Me.FILTRDsgnLockBox, "FILTRDsgnLockBox")
        Me.FILTRDsgnLockBox.Name = "FILTRDsgnLockBox"
        Me.FILTRDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FILTRDsgnLockBox, resources.GetString("FILTRDsgnLockBox.ToolTip"))
        Me.FILTRDsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Name = "Label122"
        '
        'FILTVDsgnLockBox
        '
        resources.ApplyResources(Me.FILTVDsgnLockBox, "FILTVDsgnLockBox")
        Me.FILTVDsgnLockBox.Name = "FILTVDsgnLockBox"
        Me.FILTVDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FILTVDsgnLockBox, resources.GetString("FILTVDsgnLockBox.ToolTip"))
        Me.FILTVDsgnLockBox.UseVisualStyleBackColor = True
        '
        'LKWINDsgnBox
        '
        Me.LKWINDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKWINDsgnBox, "LKWINDsgnBox")
        Me.LKWINDsgnBox.FormattingEnabled = True
        Me.LKWINDsgnBox.Items.AddRange(New Object() {resources.GetString("LKWINDsgnBox.Items"), resources.GetString("LKWINDsgnBox.Items1"), resources.GetString("LKWINDsgnBox.Items2"), resources.GetString("LKWINDsgnBox.Items3")})
        Me.LKWINDsgnBox.Name = "LKWINDsgnBox"
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnBox, resources.GetString("LKWINDsgnBox.ToolTip"))
        '
        'FILTVDsgnBox
        '
        Me.FILTVDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FILTVDsgnBox, "FILTVDsgnBox")
        Me.FILTVDsgnBox.FormattingEnabled = True
        Me.FILTVDsgnBox.Items.AddRange(New Object() {resources.GetString("FILTVDsgnBox.Items"), resources.GetString("FILTVDsgnBox.Items1")})
        Me.FILTVDsgnBox.Name = "FILTVDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FILTVDsgnBox, resources.GetString("FILTVDsgnBox.ToolTip"))
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Name = "Label31"
        '
        'FILTRDsgnBox
        '
        Me.FILTRDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FILTRDsgnBox, "FILTRDsgnBox")
        Me.FILTRDsgnBox.FormattingEnabled = True
        Me.FILTRDsgnBox.Items.AddRange(New Object() {resources.GetString("FILTRDsgnBox.Items"), resources.GetString("FILTRDsgnBox.Items1")})
        Me.FILTRDsgnBox.Name = "FILTRDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FILTRDsgnBox, resources.GetString("FILTRDsgnBox.ToolTip"))
        '
        'SuggestButton
        '
        Me.SuggestButton.BackColor = System.Drawing.Color.Transparent
        Me.SuggestButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SuggestButton.Image = My.Resources.Resources.compute
        resources.ApplyResources(Me.SuggestButton, "SuggestButton")
        Me.SuggestButton.Name = "SuggestButton"
        Me.ToolTip1.SetToolTip(Me.SuggestButton, resources.GetString("SuggestButton.ToolTip"))
        Me.SuggestButton.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.LoopDesignButton)
        Me.GroupBox3.Controls.Add(Me.GroupBox16)
        Me.GroupBox3.Controls.Add(Me.KvcoCalcBox)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.IcpDsgnBox)
        Me.GroupBox3.Controls.Add(Me.Label39)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'LoopDesignButton
        '
        Me.LoopDesignButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoopDesignButton.Image = My.Resources.Resources.filter
        resources.ApplyResources(Me.LoopDesignButton, "LoopDesignButton")
        Me.LoopDesignButton.Name = "LoopDesignButton"
        Me.ToolTip1.SetToolTip(Me.LoopDesignButton, resources.GetString("LoopDesignButton.ToolTip"))
        Me.LoopDesignButton.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.Controls.Add(Me.Label101)
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.GroupBox16.Controls.Add(Me.L1DsgnLockBox)
        Me.GroupBox16.Controls.Add(Me.Label100)
        Me.GroupBox16.Controls.Add(Me.Label41)
        Me.GroupBox16.Controls.Add(Me.Label99)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Controls.Add(Me.L1DsgnBox)
        Me.GroupBox16.Controls.Add(Me.CpDsgnBox)
        Me.GroupBox16.Controls.Add(Me.Label98)
        Me.GroupBox16.Controls.Add(Me.Label37)
        Me.GroupBox16.Controls.Add(Me.C2DsgnBox)
        Me.GroupBox16.Controls.Add(Me.CiDsgnBox)
        Me.GroupBox16.Controls.Add(Me.Label97)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.R1DsgnBox)
        Me.GroupBox16.Controls.Add(Me.RzDsgnBox)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Name = "Label43"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Name = "Label101"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Name = "Label42"
        '
        'L1DsgnLockBox
        '
        resources.ApplyResources(Me.L1DsgnLockBox, "L1DsgnLockBox")
        Me.L1DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L1DsgnLockBox.Name = "L1DsgnLockBox"
        Me.L1DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.L1DsgnLockBox, resources.GetString("L1DsgnLockBox.ToolTip"))
        Me.L1DsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Name = "Label100"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Name = "Label41"
        '
        'Label99
        '
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'L1DsgnBox
        '
        resources.ApplyResources(Me.L1DsgnBox, "L1DsgnBox")
        Me.L1DsgnBox.Name = "L1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.L1DsgnBox, resources.GetString("L1DsgnBox.ToolTip"))
        '
        'CpDsgnBox
        '
        resources.ApplyResources(Me.CpDsgnBox, "CpDsgnBox")
        Me.CpDsgnBox.Name = "CpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CpDsgnBox, resources.GetString("CpDsgnBox.ToolTip"))
        '
        'Label98
        '
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'C2DsgnBox
        '
        resources.ApplyResources(Me.C2DsgnBox, "C2DsgnBox")
        Me.C2DsgnBox.Name = "C2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.C2DsgnBox, resources.GetString("C2DsgnBox.ToolTip"))
        '
        'CiDsgnBox
        '
        resources.ApplyResources(Me.CiDsgnBox, "CiDsgnBox")
        Me.CiDsgnBox.Name = "CiDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CiDsgnBox, resources.GetString("CiDsgnBox.ToolTip"))
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'R1DsgnBox
        '
        resources.ApplyResources(Me.R1DsgnBox, "R1DsgnBox")
        Me.R1DsgnBox.Name = "R1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.R1DsgnBox, resources.GetString("R1DsgnBox.ToolTip"))
        '
        'RzDsgnBox
        '
        resources.ApplyResources(Me.RzDsgnBox, "RzDsgnBox")
        Me.RzDsgnBox.Name = "RzDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RzDsgnBox, resources.GetString("RzDsgnBox.ToolTip"))
        '
        'KvcoCalcBox
        '
        Me.KvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.KvcoCalcBox, "KvcoCalcBox")
        Me.KvcoCalcBox.Name = "KvcoCalcBox"
        Me.KvcoCalcBox.ReadOnly = True
        Me.KvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KvcoCalcBox, resources.GetString("KvcoCalcBox.ToolTip"))
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Name = "Label35"
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Name = "Label40"
        '
        'IcpDsgnBox
        '
        Me.IcpDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.IcpDsgnBox, "IcpDsgnBox")
        Me.IcpDsgnBox.FormattingEnabled = True
        Me.IcpDsgnBox.Items.AddRange(New Object() {resources.GetString("IcpDsgnBox.Items"), resources.GetString("IcpDsgnBox.Items1"), resources.GetString("IcpDsgnBox.Items2"), resources.GetString("IcpDsgnBox.Items3"), resources.GetString("IcpDsgnBox.Items4"), resources.GetString("IcpDsgnBox.Items5"), resources.GetString("IcpDsgnBox.Items6"), resources.GetString("IcpDsgnBox.Items7"), resources.GetString("IcpDsgnBox.Items8"), resources.GetString("IcpDsgnBox.Items9"), resources.GetString("IcpDsgnBox.Items10"), resources.GetString("IcpDsgnBox.Items11")})
        Me.IcpDsgnBox.Name = "IcpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.IcpDsgnBox, resources.GetString("IcpDsgnBox.ToolTip"))
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'SimTabPage
        '
        Me.SimTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.SimTabPage, "SimTabPage")
        Me.SimTabPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SimTabPage.Controls.Add(Me.GroupBox5)
        Me.SimTabPage.Controls.Add(Me.PlotButton)
        Me.SimTabPage.Controls.Add(Me.OutputGroupBox)
        Me.SimTabPage.Controls.Add(Me.GroupBox4)
        Me.SimTabPage.Controls.Add(Me.plotChart1)
        Me.SimTabPage.Controls.Add(Me.PointBox)
        Me.SimTabPage.Name = "SimTabPage"
        Me.SimTabPage.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.DivisionsGraphBox)
        Me.GroupBox5.Controls.Add(Me.YScaleGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Controls.Add(Me.YMinGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label82)
        Me.GroupBox5.Controls.Add(Me.YMaxGraphBox)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Name = "Label73"
        '
        'DivisionsGraphBox
        '
        resources.ApplyResources(Me.DivisionsGraphBox, "DivisionsGraphBox")
        Me.DivisionsGraphBox.Name = "DivisionsGraphBox"
        Me.DivisionsGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DivisionsGraphBox, resources.GetString("DivisionsGraphBox.ToolTip"))
        '
        'YScaleGraphBox
        '
        Me.YScaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.YScaleGraphBox, "YScaleGraphBox")
        Me.YScaleGraphBox.FormattingEnabled = True
        Me.YScaleGraphBox.Items.AddRange(New Object() {resources.GetString("YScaleGraphBox.Items"), resources.GetString("YScaleGraphBox.Items1")})
        Me.YScaleGraphBox.Name = "YScaleGraphBox"
        Me.YScaleGraphBox.Sorted = True
        Me.ToolTip1.SetToolTip(Me.YScaleGraphBox, resources.GetString("YScaleGraphBox.ToolTip"))
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Name = "Label78"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Name = "Label80"
        '
        'YMinGraphBox
        '
        resources.ApplyResources(Me.YMinGraphBox, "YMinGraphBox")
        Me.YMinGraphBox.Name = "YMinGraphBox"
        Me.YMinGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMinGraphBox, resources.GetString("YMinGraphBox.ToolTip"))
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Name = "Label82"
        '
        'YMaxGraphBox
        '
        resources.ApplyResources(Me.YMaxGraphBox, "YMaxGraphBox")
        Me.YMaxGraphBox.Name = "YMaxGraphBox"
        Me.YMaxGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMaxGraphBox, resources.GetString("YMaxGraphBox.ToolTip"))
        '
        'PlotButton
        '
        resources.ApplyResources(Me.PlotButton, "PlotButton")
        Me.PlotButton.Image = My.Resources.Resources.graph_trace
        Me.PlotButton.Name = "PlotButton"
        Me.ToolTip1.SetToolTip(Me.PlotButton, resources.GetString("PlotButton.ToolTip"))
        Me.PlotButton.UseVisualStyleBackColor = True
        '
        'OutputGroupBox
        '
        Me.OutputGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.OutputGroupBox.Controls.Add(Me.OutputPlotListBox)
        Me.OutputGroupBox.Controls.Add(Me.TotalNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.VCONoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.RefNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.ClosedLoopButton)
        Me.OutputGroupBox.Controls.Add(Me.OpenLoopButton)
        resources.ApplyResources(Me.OutputGroupBox, "OutputGroupBox")
        Me.OutputGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.OutputGroupBox.Name = "OutputGroupBox"
        Me.OutputGroupBox.TabStop = False
        '
        'OutputPlotListBox
        '
        Me.OutputPlotListBox.CheckOnClick = True
        resources.ApplyResources(Me.OutputPlotListBox, "OutputPlotListBox")
        Me.OutputPlotListBox.FormattingEnabled = True
        Me.OutputPlotListBox.Items.AddRange(New Object() {resources.GetString("OutputPlotListBox.Items"), resources.GetString("OutputPlotListBox.Items1"), resources.GetString("OutputPlotListBox.Items2"), resources.GetString("OutputPlotListBox.Items3"), resources.GetString("OutputPlotListBox.Items4"), resources.GetString("OutputPlotListBox.Items5"), resources.GetString("OutputPlotListBox.Items6")})
        Me.OutputPlotListBox.Name = "OutputPlotListBox"
        Me.ToolTip1.SetToolTip(Me.OutputPlotListBox, resources.GetString("OutputPlotListBox.ToolTip"))
        '
        'TotalNoiseButton
        '
        resources.ApplyResources(Me.TotalNoiseButton, "TotalNoiseButton")
        Me.TotalNoiseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalNoiseButton.Name = "TotalNoiseButton"
        Me.TotalNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.TotalNoiseButton, resources.GetString("TotalNoiseButton.ToolTip"))
        Me.TotalNoiseButton.UseVisualStyleBackColor = True
        '
        'VCONoiseButton
        '
        resources.ApplyResources(Me.VCONoiseButton, "VCONoiseButton")
        Me.VCONoiseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VCONoiseButton.Name = "VCONoiseButton"
        Me.VCONoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.VCONoiseButton, resources.GetString("VCONoiseButton.ToolTip"))
        Me.VCONoiseButton.UseVisualStyleBackColor = True
        '
        'RefNoiseButton
        '
        resources.ApplyResources(Me.RefNoiseButton, "RefNoiseButton")
        Me.RefNoiseButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefNoiseButton.Name = "RefNoiseButton"
        Me.RefNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RefNoiseButton, resources.GetString("RefNoiseButton.ToolTip"))
        Me.RefNoiseButton.UseVisualStyleBackColor = True
        '
        'ClosedLoopButton
        '
        resources.ApplyResources(Me.ClosedLoopButton, "ClosedLoopButton")
        Me.ClosedLoopButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClosedLoopButton.Name = "ClosedLoopButton"
        Me.ClosedLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ClosedLoopButton, resources.GetString("ClosedLoopButton.ToolTip"))
        Me.ClosedLoopButton.UseVisualStyleBackColor = True
        '
        'OpenLoopButton
        '
        resources.ApplyResources(Me.OpenLoopButton, "OpenLoopButton")
        Me.OpenLoopButton.Checked = True
        Me.OpenLoopButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpenLoopButton.Name = "OpenLoopButton"
        Me.OpenLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.OpenLoopButton, resources.GetString("OpenLoopButton.ToolTip"))
        Me.OpenLoopButton.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.XscaleGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.PointsGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.StopGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.StartGraphBox)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'XscaleGraphBox
        '
        Me.XscaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.XscaleGraphBox, "XscaleGraphBox")
        Me.XscaleGraphBox.FormattingEnabled = True
        Me.XscaleGraphBox.Items.AddRange(New Object() {resources.GetString("XscaleGraphBox.Items"), resources.GetString("XscaleGraphBox.Items1")})
        Me.XscaleGraphBox.Name = "XscaleGraphBox"
        Me.ToolTip1.SetToolTip(Me.XscaleGraphBox, resources.GetString("XscaleGraphBox.ToolTip"))
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Name = "Label47"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Name = "Label49"
        '
        'PointsGraphBox
        '
        resources.ApplyResources(Me.PointsGraphBox, "PointsGraphBox")
        Me.PointsGraphBox.Name = "PointsGraphBox"
        Me.ToolTip1.SetToolTip(Me.PointsGraphBox, resources.GetString("PointsGraphBox.ToolTip"))
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Name = "Label52"
        '
        'StopGraphBox
        '
        resources.ApplyResources(Me.StopGraphBox, "StopGraphBox")
        Me.StopGraphBox.Name = "StopGraphBox"
        Me.ToolTip1.SetToolTip(Me.StopGraphBox, resources.GetString("StopGraphBox.ToolTip"))
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Name = "Label54"
        '
        'StartGraphBox
        '
        resources.ApplyResources(Me.StartGraphBox, "StartGraphBox")
        Me.StartGraphBox.Name = "StartGraphBox"
        Me.ToolTip1.SetToolTip(Me.StartGraphBox, resources.GetString("StartGraphBox.ToolTip"))
        '
        'TextAnnotation1
        '
        TextAnnotation1.Alignment = System.Drawing.ContentAlignment.BottomLeft
        TextAnnotation1.AnchorAlignment = System.Drawing.ContentAlignment.MiddleCenter
        TextAnnotation1.Height = 5.0R
        TextAnnotation1.Name = "pointText"
        TextAnnotation1.SmartLabelStyle.Enabled = False
        TextAnnotation1.Text = "(0.0, 0.0)"
        TextAnnotation1.Visible = False
        TextAnnotation1.Width = 20.0R
        TextAnnotation1.X = 0.5R
        TextAnnotation1.Y = 94.5R
        '
        'TextAnnotation2
        '
        TextAnnotation2.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        TextAnnotation2.Height = 15.0R
        TextAnnotation2.Name = "statTitle"
        TextAnnotation2.Text = "DSB Noise"
        TextAnnotation2.Width = 100.0R
        TextAnnotation2.X = 0.0R
        TextAnnotation2.Y = 0.0R
        '
        'TextAnnotation3
        '
        TextAnnotation3.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation3.Height = 85.0R
        TextAnnotation3.IsMultiline = True
        TextAnnotation3.Name = "statData"
        TextAnnotation3.Text = "statData"
        TextAnnotation3.Width = 100.0R
        TextAnnotation3.X = 0.0R
        TextAnnotation3.Y = 15.0R
        '
        'AnnotationGroup1
        '
        AnnotationGroup1.Annotations.Add(TextAnnotation2)
        AnnotationGroup1.Annotations.Add(TextAnnotation3)
        AnnotationGroup1.Height = 30.0R
        AnnotationGroup1.Name = "statGroup"
        AnnotationGroup1.Visible = False
        AnnotationGroup1.Width = 14.0R
        AnnotationGroup1.X = 85.0R
        AnnotationGroup1.Y = 1.0R
        '
        'plotChart1
        '
        Me.plotChart1.Annotations.Add(TextAnnotation1)
        Me.plotChart1.Annotations.Add(AnnotationGroup1)
        Me.plotChart1.BorderlineColor = System.Drawing.Color.Transparent
        Me.plotChart1.BorderlineWidth = 0
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 9
        ChartArea1.AxisX.LabelAutoFitMinFontSize = 7
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisX.Title = "Offset Frequency (Hz)"
        ChartArea1.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.AxisY.LabelAutoFitMaxFontSize = 9
        ChartArea1.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea1.AxisY.LabelStyle.Format = "0.#"
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea1.AxisY.Title = "( dBc )"
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.CursorX.AutoScroll = False
        ChartArea1.CursorX.Interval = 0.05R
        ChartArea1.CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.CursorY.AutoScroll = False
        ChartArea1.CursorY.Interval = 0.05R
        ChartArea1.CursorY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 78.0!
        ChartArea1.InnerPlotPosition.Width = 89.0!
        ChartArea1.InnerPlotPosition.X = 11.0!
        ChartArea1.InnerPlotPosition.Y = 10.0!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 100.0!
        ChartArea1.Position.Width = 83.0!
        Me.plotChart1.ChartAreas.Add(ChartArea1)
        Me.plotChart1.Cursor = System.Windows.Forms.Cursors.Cross
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BorderColor = System.Drawing.Color.DarkGray
        Legend1.DockedToChartArea = "ChartArea1"
        Legend1.Enabled = False
        Legend1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Legend1.IsDockedInsideChartArea = False
        Legend1.IsTextAutoFit = False
        Legend1.Name = "Legend1"
        Legend1.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Legend1.TextWrapThreshold = 0
        Me.plotChart1.Legends.Add(Legend1)
        resources.ApplyResources(Me.plotChart1, "plotChart1")
        Me.plotChart1.Name = "plotChart1"
        Series1.BorderColor = System.Drawing.Color.Transparent
        Series1.BorderWidth = 3
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Red
        Series1.IsVisibleInLegend = False
        Series1.Legend = "Legend1"
        Series1.Name = "series0"
        Series2.BorderColor = System.Drawing.Color.White
        Series2.BorderWidth = 3
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Blue
        Series2.Legend = "Legend1"
        Series2.Name = "series1"
        Series3.BorderColor = System.Drawing.Color.White
        Series3.BorderWidth = 3
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Magenta
        Series3.Legend = "Legend1"
        Series3.Name = "series2"
        Series4.BorderColor = System.Drawing.Color.White
        Series4.BorderWidth = 3
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.Cyan
        Series4.Legend = "Legend1"
        Series4.Name = "series3"
        Series5.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series5.BorderWidth = 3
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Color = System.Drawing.Color.Green
        Series5.Legend = "Legend1"
        Series5.Name = "series4"
        Series6.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDot
        Series6.BorderWidth = 3
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Color = System.Drawing.Color.Orange
        Series6.Legend = "Legend1"
        Series6.Name = "series5"
        Series7.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series7.BorderWidth = 3
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Color = System.Drawing.Color.Purple
        Series7.Legend = "Legend1"
        Series7.Name = "series6"
        Series8.BorderWidth = 0
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.IsVisibleInLegend = False
        Series8.Legend = "Legend1"
        Series8.Name = "axisX"
        Me.plotChart1.Series.Add(Series1)
        Me.plotChart1.Series.Add(Series2)
        Me.plotChart1.Series.Add(Series3)
        Me.plotChart1.Series.Add(Series4)
        Me.plotChart1.Series.Add(Series5)
        Me.plotChart1.Series.Add(Series6)
        Me.plotChart1.Series.Add(Series7)
        Me.plotChart1.Series.Add(Series8)
        Me.plotChart1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.plotChart1, resources.GetString("plotChart1.ToolTip"))
        '
        'PointBox
        '
        Me.PointBox.BackColor = System.Drawing.Color.White
        Me.PointBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.PointBox, "PointBox")
        Me.PointBox.Name = "PointBox"
        Me.PointBox.ReadOnly = True
        Me.PointBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PointBox, resources.GetString("PointBox.ToolTip"))
        '
        'ScopeTabPage
        '
        Me.ScopeTabPage.Controls.Add(Me.oscChart)
        Me.ScopeTabPage.Controls.Add(Me.GroupBox29)
        Me.ScopeTabPage.Controls.Add(Me.plotTimeButton)
        resources.ApplyResources(Me.ScopeTabPage, "ScopeTabPage")
        Me.ScopeTabPage.Name = "ScopeTabPage"
        Me.ScopeTabPage.UseVisualStyleBackColor = True
        '
        'oscChart
        '
        Me.oscChart.AntiAliasing = System.Windows.Forms.DataVisualization.Charting.AntiAliasingStyles.Text
        resources.ApplyResources(Me.oscChart, "oscChart")
        Me.oscChart.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea2.AxisX.Interval = 1.0R
        ChartArea2.AxisX.IntervalOffset = 0.5R
        ChartArea2.AxisX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisX.LabelAutoFitMaxFontSize = 9
        ChartArea2.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisX.LabelStyle.Format = "0.###"
        ChartArea2.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea2.AxisX.MajorTickMark.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisX.MajorTickMark.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisX.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.InsideArea
        ChartArea2.AxisX.ScrollBar.IsPositionedInside = False
        ChartArea2.AxisX.Title = "Time (ns)"
        ChartArea2.AxisY.Interval = 1.0R
        ChartArea2.AxisY.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea2.AxisY.LabelStyle.Format = "0.##"
        ChartArea2.AxisY.MajorGrid.Enabled = False
        ChartArea2.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea2.AxisY.MajorTickMark.Enabled = False
        ChartArea2.AxisY.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.InsideArea
        ChartArea2.AxisY.ScaleView.Zoomable = False
        ChartArea2.AxisY.ScrollBar.Enabled = False
        ChartArea2.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea2.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.CursorX.AutoScroll = False
        ChartArea2.CursorX.Interval = 5.0E-10R
        ChartArea2.CursorX.IsUserEnabled = True
        ChartArea2.CursorX.IsUserSelectionEnabled = True
        ChartArea2.CursorY.AutoScroll = False
        ChartArea2.InnerPlotPosition.Auto = False
        ChartArea2.InnerPlotPosition.Height = 84.0!
        ChartArea2.InnerPlotPosition.Width = 88.5!
        ChartArea2.InnerPlotPosition.X = 11.5!
        ChartArea2.Name = "oscChartArea"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 95.0!
        ChartArea2.Position.Width = 97.0!
        ChartArea2.Position.X = 1.5!
        ChartArea2.Position.Y = 3.0!
        Me.oscChart.ChartAreas.Add(ChartArea2)
        Me.oscChart.IsSoftShadows = False
        Legend2.Enabled = False
        Legend2.Name = "Legend1"
        Me.oscChart.Legends.Add(Legend2)
        Me.oscChart.Name = "oscChart"
        Series9.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series9.BorderWidth = 3
        Series9.ChartArea = "oscChartArea"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series9.Color = System.Drawing.Color.Maroon
        Series9.CustomProperties = "dTickScale=0.5"
        Series9.Legend = "Legend1"
        Series9.Name = "Series0"
        Series9.SmartLabelStyle.Enabled = False
        Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series9.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series10.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series10.BorderWidth = 3
        Series10.ChartArea = "oscChartArea"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series10.Color = System.Drawing.Color.Blue
        Series10.CustomProperties = "dTickScale=0.5"
        Series10.Legend = "Legend1"
        Series10.Name = "Series1"
        Series10.SmartLabelStyle.Enabled = False
        Series10.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series10.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series11.BorderWidth = 3
        Series11.ChartArea = "oscChartArea"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series11.Color = System.Drawing.Color.Maroon
        Series11.CustomProperties = "dTickScale=0.5"
        Series11.Legend = "Legend1"
        Series11.Name = "Series2"
        Series11.SmartLabelStyle.Enabled = False
        Series11.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series11.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series12.BorderWidth = 3
        Series12.ChartArea = "oscChartArea"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series12.Color = System.Drawing.Color.Maroon
        Series12.CustomProperties = "dTickScale=0.5"
        Series12.Legend = "Legend1"
        Series12.Name = "Series3"
        Series12.SmartLabelStyle.Enabled = False
        Series12.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series12.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series13.BorderWidth = 3
        Series13.ChartArea = "oscChartArea"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series13.Color = System.Drawing.Color.Maroon
        Series13.CustomProperties = "dTickScale=0.5"
        Series13.Legend = "Legend1"
        Series13.Name = "Series4"
        Series13.SmartLabelStyle.Enabled = False
        Series13.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series13.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series14.BorderWidth = 3
        Series14.ChartArea = "oscChartArea"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series14.Color = System.Drawing.Color.Maroon
        Series14.CustomProperties = "dTickScale=0.5"
        Series14.Legend = "Legend1"
        Series14.Name = "Series5"
        Series14.SmartLabelStyle.Enabled = False
        Series14.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series14.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series15.BorderWidth = 3
        Series15.ChartArea = "oscChartArea"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series15.Color = System.Drawing.Color.Maroon
        Series15.CustomProperties = "dTickScale=0.5"
        Series15.Legend = "Legend1"
        Series15.Name = "Series6"
        Series15.SmartLabelStyle.Enabled = False
        Series15.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series15.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series16.BorderWidth = 3
        Series16.ChartArea = "oscChartArea"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series16.Color = System.Drawing.Color.Magenta
        Series16.Legend = "Legend1"
        Series16.Name = "Series7"
        Series16.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series16.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series17.ChartArea = "oscChartArea"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StepLine
        Series17.Color = System.Drawing.Color.Magenta
        Series17.Legend = "Legend1"
        Series17.Name = "Marker2"
        Series17.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series17.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Me.oscChart.Series.Add(Series9)
        Me.oscChart.Series.Add(Series10)
        Me.oscChart.Series.Add(Series11)
        Me.oscChart.Series.Add(Series12)
        Me.oscChart.Series.Add(Series13)
        Me.oscChart.Series.Add(Series14)
        Me.oscChart.Series.Add(Series15)
        Me.oscChart.Series.Add(Series16)
        Me.oscChart.Series.Add(Series17)
        Me.oscChart.SuppressExceptions = True
        Me.ToolTip1.SetToolTip(Me.oscChart, resources.GetString("oscChart.ToolTip"))
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Controls.Add(Me.oscChartFreqBox)
        Me.GroupBox29.Controls.Add(Me.Label123)
        Me.GroupBox29.Controls.Add(Me.Label134)
        Me.GroupBox29.Controls.Add(Me.Label135)
        Me.GroupBox29.Controls.Add(Me.oscChartX2X1Box)
        Me.GroupBox29.Controls.Add(Me.Label136)
        Me.GroupBox29.Controls.Add(Me.oscChartX2Box)
        Me.GroupBox29.Controls.Add(Me.Label137)
        Me.GroupBox29.Controls.Add(Me.oscChartX1Box)
        Me.GroupBox29.Controls.Add(Me.Label138)
        Me.GroupBox29.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'oscChartFreqBox
        '
        Me.oscChartFreqBox.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartFreqBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartFreqBox, "oscChartFreqBox")
        Me.oscChartFreqBox.Name = "oscChartFreqBox"
        Me.oscChartFreqBox.ReadOnly = True
        Me.oscChartFreqBox.TabStop = False
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Name = "Label123"
        '
        'Label134
        '
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label134.Name = "Label134"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.Name = "Label135"
        '
        'oscChartX2X1Box
        '
        Me.oscChartX2X1Box.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartX2X1Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartX2X1Box, "oscChartX2X1Box")
        Me.oscChartX2X1Box.Name = "oscChartX2X1Box"
        Me.oscChartX2X1Box.ReadOnly = True
        Me.oscChartX2X1Box.TabStop = False
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label136.Name = "Label136"
        '
        'oscChartX2Box
        '
        Me.oscChartX2Box.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartX2Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartX2Box, "oscChartX2Box")
        Me.oscChartX2Box.Name = "oscChartX2Box"
        Me.oscChartX2Box.ReadOnly = True
        Me.oscChartX2Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.oscChartX2Box, resources.GetString("oscChartX2Box.ToolTip"))
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label137.Name = "Label137"
        Me.ToolTip1.SetToolTip(Me.Label137, resources.GetString("Label137.ToolTip"))
        '
        'oscChartX1Box
        '
        Me.oscChartX1Box.BackColor = System.Drawing.SystemColors.Window
        Me.oscChartX1Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.oscChartX1Box, "oscChartX1Box")
        Me.oscChartX1Box.Name = "oscChartX1Box"
        Me.oscChartX1Box.ReadOnly = True
        Me.oscChartX1Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.oscChartX1Box, resources.GetString("oscChartX1Box.ToolTip"))
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label138.Name = "Label138"
        Me.ToolTip1.SetToolTip(Me.Label138, resources.GetString("Label138.ToolTip"))
        '
        'plotTimeButton
        '
        resources.ApplyResources(Me.plotTimeButton, "plotTimeButton")
        Me.plotTimeButton.Name = "plotTimeButton"
        Me.plotTimeButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.plotTimeButton, resources.GetString("plotTimeButton.ToolTip"))
        Me.plotTimeButton.UseVisualStyleBackColor = True
        '
        'RegisterTabPage
        '
        Me.RegisterTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RegisterTabPage.Controls.Add(Me.Label14)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox12)
        Me.RegisterTabPage.Controls.Add(Me.WrAllButton)
        Me.RegisterTabPage.Controls.Add(Me.RdAllButton)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.RegisterTabPage, "RegisterTabPage")
        Me.RegisterTabPage.Name = "RegisterTabPage"
        Me.RegisterTabPage.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Controls.Add(Me.BB161)
        Me.GroupBox12.Controls.Add(Me.BB151)
        Me.GroupBox12.Controls.Add(Me.BB111)
        Me.GroupBox12.Controls.Add(Me.BB131)
        Me.GroupBox12.Controls.Add(Me.BB0F1)
        Me.GroupBox12.Controls.Add(Me.BB141)
        Me.GroupBox12.Controls.Add(Me.BB101)
        Me.GroupBox12.Controls.Add(Me.BB121)
        Me.GroupBox12.Controls.Add(Me.BB0E1)
        Me.GroupBox12.Controls.Add(Me.BB0D1)
        Me.GroupBox12.Controls.Add(Me.BB0C1)
        Me.GroupBox12.Controls.Add(Me.BB0B1)
        Me.GroupBox12.Controls.Add(Me.BB163)
        Me.GroupBox12.Controls.Add(Me.BB153)
        Me.GroupBox12.Controls.Add(Me.BB113)
        Me.GroupBox12.Controls.Add(Me.BB133)
        Me.GroupBox12.Controls.Add(Me.BB0F3)
        Me.GroupBox12.Controls.Add(Me.BB143)
        Me.GroupBox12.Controls.Add(Me.BB103)
        Me.GroupBox12.Controls.Add(Me.BB123)
        Me.GroupBox12.Controls.Add(Me.BB0E3)
        Me.GroupBox12.Controls.Add(Me.BB0D3)
        Me.GroupBox12.Controls.Add(Me.BB0C3)
        Me.GroupBox12.Controls.Add(Me.BB0B3)
        Me.GroupBox12.Controls.Add(Me.BB162)
        Me.GroupBox12.Controls.Add(Me.BB152)
        Me.GroupBox12.Controls.Add(Me.BB112)
        Me.GroupBox12.Controls.Add(Me.BB132)
        Me.GroupBox12.Controls.Add(Me.BB0F2)
        Me.GroupBox12.Controls.Add(Me.BB142)
        Me.GroupBox12.Controls.Add(Me.BB102)
        Me.GroupBox12.Controls.Add(Me.BB122)
        Me.GroupBox12.Controls.Add(Me.BB0E2)
        Me.GroupBox12.Controls.Add(Me.BB0D2)
        Me.GroupBox12.Controls.Add(Me.BB0C2)
        Me.GroupBox12.Controls.Add(Me.BB0B2)
        Me.GroupBox12.Controls.Add(Me.BB160)
        Me.GroupBox12.Controls.Add(Me.BB150)
        Me.GroupBox12.Controls.Add(Me.BB110)
        Me.GroupBox12.Controls.Add(Me.BB130)
        Me.GroupBox12.Controls.Add(Me.BB0F0)
        Me.GroupBox12.Controls.Add(Me.BB140)
        Me.GroupBox12.Controls.Add(Me.BB100)
        Me.GroupBox12.Controls.Add(Me.BB120)
        Me.GroupBox12.Controls.Add(Me.BB0E0)
        Me.GroupBox12.Controls.Add(Me.BB0D0)
        Me.GroupBox12.Controls.Add(Me.BB0C0)
        Me.GroupBox12.Controls.Add(Me.BB0B0)
        Me.GroupBox12.Controls.Add(Me.BB077)
        Me.GroupBox12.Controls.Add(Me.BB076)
        Me.GroupBox12.Controls.Add(Me.BB075)
        Me.GroupBox12.Controls.Add(Me.BB074)
        Me.GroupBox12.Controls.Add(Me.BB073)
        Me.GroupBox12.Controls.Add(Me.BB072)
        Me.GroupBox12.Controls.Add(Me.BB071)
        Me.GroupBox12.Controls.Add(Me.BB067)
        Me.GroupBox12.Controls.Add(Me.BB066)
        Me.GroupBox12.Controls.Add(Me.BB065)
        Me.GroupBox12.Controls.Add(Me.BB064)
        Me.GroupBox12.Controls.Add(Me.BB063)
        Me.GroupBox12.Controls.Add(Me.BB062)
        Me.GroupBox12.Controls.Add(Me.BB061)
        Me.GroupBox12.Controls.Add(Me.BB060)
        Me.GroupBox12.Controls.Add(Me.BB057)
        Me.GroupBox12.Controls.Add(Me.BB056)
        Me.GroupBox12.Controls.Add(Me.BB055)
        Me.GroupBox12.Controls.Add(Me.BB054)
        Me.GroupBox12.Controls.Add(Me.BB053)
        Me.GroupBox12.Controls.Add(Me.BB052)
        Me.GroupBox12.Controls.Add(Me.BB051)
        Me.GroupBox12.Controls.Add(Me.BB040)
        Me.GroupBox12.Controls.Add(Me.BB041)
        Me.GroupBox12.Controls.Add(Me.BB042)
        Me.GroupBox12.Controls.Add(Me.BB043)
        Me.GroupBox12.Controls.Add(Me.BB044)
        Me.GroupBox12.Controls.Add(Me.BB045)
        Me.GroupBox12.Controls.Add(Me.BB046)
        Me.GroupBox12.Controls.Add(Me.BB047)
        Me.GroupBox12.Controls.Add(Me.BB037)
    End Sub

#End Region

End Class
#End Region
