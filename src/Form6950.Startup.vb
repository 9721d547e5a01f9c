Imports System.Runtime.InteropServices

Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

    Public dC As New devConst
    Public Regs6950 As New CALTEZA
    Public regBoxes, bitBoxes As New List(Of TextBox)
    Public DC590MenuBoxes As New List(Of ToolStripMenuItem)
    Public filterTypeButtons As New List(Of RadioButton)
    Public SyncEnBoxes, SlvInBoxes, PD_DivBoxes, PD_OutBoxes, IbiasBoxes As New List(Of CheckBox)
    Public DELBoxes, MBoxes, FrfBoxes As New List(Of TextBox)
    Public DELDsgnBoxes As New List(Of TextBox)
    Public SyncDsgnBoxes As New List(Of ComboBox)
    Public MDsgnBoxes As New List(Of ComboBox)
    Public FoutDsgnBoxes As New List(Of ComboBox)
    Public FoutCalcBoxes As New List(Of TextBox)
    Public MDsgnLockBoxes, xBoxes As New List(Of CheckBox)
    ''' <summary>
    ''' Indexes 0 to 2, so three values.
    ''' </summary>
    Public FpfdList() As Double = {50.0, 25.0, 10.0}    'Fpfd in MHz above which Suggest picks LKWIN 0, 1 or 2
    Public plot As New plotting.plotFuncs
    ''' <summary>
    ''' Indexes 0 to 4, so each array holds five flags.
    ''' </summary>
    Public MBoxPress(4), DELBoxPress(4) As Boolean 'used as flag to calculate based on M06 and DEL04-DEL63s when "Calc" button is clicked
    Public settings As New settingsClass

    Sub New()

        ' This call is required by the designer.
        SuspendEvents = True
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ToolStripStatusText.Text = "Initializing..."
        initVars()
        SuspendEvents = False

        ' Detect if DC590 DLLs are present
        badDLL = Not Regs6950.detectDLL()
        ' When the drivers are missing, readRegs is never called and status is forced to -4, the
        ' only source of that code here.
        If badDLL Then 'if DC590 DLL files were NOT detected
            ' PerformClick raises the menu item's Click event just as a user click would.
            DisableToolStripMenuItem.PerformClick()
            status = -4 'indicates DC590 drivers not found
        Else
            ToolStripStatusText.Text = "Reading registers..." 'If DC590 DLL files are good
            status = Regs6950.readRegs(0, 22, False, False) 'copy on-board registers to this computer and program's memory
        End If
        Dim temp As String
        With Regs6950
            ' The chip check runs only after a zero-status read; a failed read keeps its own
            ' negative code instead of -3.
            If status = 0 Then 'read registers successfully
                'verify presence of CALTEZA after we've detected driver files
                temp = Regs6950(.addr590)
                ' Strings.Left returns the whole string when it is shorter than the prefix, so a
                ' short or empty reply fails the match and sets status -3.
                If Not Strings.Left(temp, Len(dC.PARTID)) = dC.PARTID Then
                    status = -3
                End If
            End If
        End With

        ' Only -1 to -4 get a message, so any other negative status leaves the status bar at
        ' "Reading registers...". Non-negative values take the success branch.
        If status < 0 Then 'can't establish communication with DC590.  It is not there, or not working
            If status = -1 Or status = -2 Then
                ToolStripStatusText.Text = "Initialized.  DC590 not found."
                MsgBox("A DC590 was not found.")
            ElseIf status = -3 Then
                ToolStripStatusText.Text = "Initialized.  DC590 found.  CALTEZA NOT found."
                MsgBox("  A DC590 was found, but" & vbCrLf & "an CALTEZA was NOT found.")
            ElseIf status = -4 Then
                ToolStripStatusText.Text = "Initialized.  DC590 drivers not found."
                temp = "             DC590 drivers not found." & vbCrLf & vbCrLf
                temp &= "Attach DC590 to complete driver installation." & vbCrLf
                temp &= "Re-Install ClockWizard if still not successful."
                MsgBox(temp)
            End If
        Else
            ToolStripStatusText.Text = "Initialized.  DC590 found.  CALTEZA found." 'successfully found CALTEZA
            MsgBox("A DC590 and CALTEZA were found!")
        End If
        ' Runs on every path, whether or not the controller was found.
        updateDC590Box()

        ' Read command line args.  If a file is specified, open that instead of loading default SDC590
        ' This is primarily for file association.
        readLineArgs()
    End Sub
    Sub readLineArgs()
        Dim argCount = My.Application.CommandLineArgs.Count
        If argCount > 0 Then
            ' Only the first argument is used and the rest are ignored. Nothing is passed as
            ' sender and event args, so the handler takes the path from its third parameter.
            Dim arg0 As String = My.Application.CommandLineArgs.Item(0)

            ' use same thing we use to read datasheet configuration
            OpenFileDialog1_FileOk(Nothing, Nothing, arg0)

        End If
    End Sub

End Class
