' Declares the controls and shared state of a Windows Forms dialog. The class is partial and holds
' only fields, no methods. The controls are declared WithEvents so that event handlers can bind to
' them through Handles clauses. Besides the controls, it exposes plain public flags and numbers
' that start at their type defaults. Option Explicit On makes every variable need a declaration
' before use, and the Imports make Math members such as Abs and Sqrt, and FileIO.FileSystem
' helpers, callable without qualification in this file only.
Option Explicit On

Imports System.Math
Imports Microsoft.VisualBasic.FileIO.FileSystem

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field below is declared Friend WithEvents, so code anywhere in the same assembly can
    ''' reach the control. Assigning a new instance to one of these fields moves every Handles-bound
    ''' handler from the old control to the new one, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents RegisterTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SystemTabPage As System.Windows.Forms.TabPage
    Friend WithEvents RefTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VCOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CPBox As System.Windows.Forms.ComboBox
    Friend WithEvents LKWINBox As System.Windows.Forms.ComboBox
    Friend WithEvents CPDNBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPUPBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPRSTBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPWIDEBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPINVBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPMIDBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPCLOBox As System.Windows.Forms.CheckBox
    Friend WithEvents CPCHIBox As System.Windows.Forms.CheckBox
    Friend WithEvents LKCTBox As System.Windows.Forms.ComboBox
    Friend WithEvents LKENBox As System.Windows.Forms.CheckBox
    Friend WithEvents FILTRBox As System.Windows.Forms.CheckBox
    Friend WithEvents RTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NTextBox As System.Windows.Forms.TextBox
    Friend WithEvents x5Box As System.Windows.Forms.CheckBox
    Friend WithEvents UNLOCKBox As System.Windows.Forms.CheckBox
    Friend WithEvents x2Box As System.Windows.Forms.CheckBox
    Friend WithEvents LOCKBox As System.Windows.Forms.CheckBox
    Friend WithEvents StatusGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PFDGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PowerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RES6950Box As System.Windows.Forms.CheckBox
    Friend WithEvents PDVCOACBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDREFACBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDPLLBox As System.Windows.Forms.CheckBox
    Friend WithEvents PDALLBox As System.Windows.Forms.CheckBox
    Friend WithEvents x0Box As System.Windows.Forms.CheckBox
    Friend WithEvents TLOBox As System.Windows.Forms.CheckBox
    Friend WithEvents x1Box As System.Windows.Forms.CheckBox
    Friend WithEvents THIBox As System.Windows.Forms.CheckBox
    Friend WithEvents LockDetGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CPFuncsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CPGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RefGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RdAllSysButton As System.Windows.Forms.Button
    Friend WithEvents RefreshStatButton As System.Windows.Forms.Button
    Friend WithEvents WrAllSysButton As System.Windows.Forms.Button
    Friend WithEvents Stat1Box As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TBR and hNN text boxes are ordinary TextBox fields, and nothing in these declarations
    ''' links a TBR box to an h box. Any pairing between them comes from the code that fills and
    ''' reads them.
    ''' </summary>
    Friend WithEvents TBR0 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents h00Box As System.Windows.Forms.TextBox
    Friend WithEvents h0BBox As System.Windows.Forms.TextBox
    Friend WithEvents TBRB As System.Windows.Forms.TextBox
    Friend WithEvents h0ABox As System.Windows.Forms.TextBox
    Friend WithEvents TBRA As System.Windows.Forms.TextBox
    Friend WithEvents h09Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR9 As System.Windows.Forms.TextBox
    Friend WithEvents h08Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR8 As System.Windows.Forms.TextBox
    Friend WithEvents h07Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR7 As System.Windows.Forms.TextBox
    Friend WithEvents h06Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR6 As System.Windows.Forms.TextBox
    Friend WithEvents h05Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR5 As System.Windows.Forms.TextBox
    Friend WithEvents h04Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR4 As System.Windows.Forms.TextBox
    Friend WithEvents h03Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR3 As System.Windows.Forms.TextBox
    Friend WithEvents h02Box As System.Windows.Forms.TextBox
    Friend WithEvents TBR2 As System.Windows.Forms.TextBox
    Friend WithEvents TBR1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents WrAllButton As System.Windows.Forms.Button
    Friend WithEvents RdAllButton As System.Windows.Forms.Button
    Friend WithEvents HexDecGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two RadioButton fields are grouped with HexDecGroupBox by name only. In WinForms,
    ''' radio buttons check exclusively only when they sit in the same container.
    ''' </summary>
    Friend WithEvents DecButton As System.Windows.Forms.RadioButton
    Friend WithEvents HexButton As System.Windows.Forms.RadioButton
    Friend WithEvents M0DsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents M4DsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents M3DsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents M2DsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents M1DsgnBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The menu items and SaveFileDialog3 are ordinary component fields. A SaveFileDialog stays
    ''' hidden until ShowDialog is called on it.
    ''' </summary>
    Friend WithEvents CopyTimePlotMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CALTEZAQSGMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents BWNoiseDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents TdstepCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents VCOf0Box As System.Windows.Forms.TextBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Reff0Box As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ExportRegsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Long is a signed 64-bit integer and starts at 0 when the form is constructed.
    ''' </summary>
    Public status As Long
    ''' <summary>
    ''' Public Boolean fields start as False until some code assigns them, so any check on these
    ''' flags before assignment sees False.
    ''' </summary>
    Public hexView As Boolean
    Public hiddenHexView As Boolean
    Public SuspendEvents As Boolean
    Public isPicRDIVOUT As Boolean
    Public isBode As Boolean
    ''' <summary>
    ''' A Double field that starts at 0.0. Dividing by it before it is assigned gives Infinity or
    ''' NaN rather than throwing an exception, because .NET floating-point division does not raise
    ''' on a zero divisor.
    ''' </summary>
    Public LmNorm As Double
    ''' <summary>
    ''' In VB.NET a single As clause applies to every name in the list, so both NBoxPress and
    ''' RBoxPress are Boolean and both start False.
    ''' </summary>
    Public NBoxPress, RBoxPress As Boolean
    ''' <summary>
    ''' Int16 holds -32768 through 32767. Arithmetic that goes past that range raises an
    ''' OverflowException, unless integer overflow checks are turned off for the project.
    ''' </summary>
    Public whichStatPin As Int16
    Public badDLL As Boolean
    ''' <summary>
    ''' A Double that starts at 0.0 and is public, so any code in the project can overwrite it.
    ''' </summary>
    Public optLBWkHz As Double
End Class
