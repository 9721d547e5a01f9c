Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' The forms are the program's default instances, so one test at a time uses them.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one thread that owns the program's forms and runs their message loop, as the
''' program's own start does, and answers the message boxes the program shows.
''' </summary>
Friend Module UI

    Private uiThread As Thread
    Private invoker As Control
    Private WithEvents closer As Windows.Forms.Timer

    ''' <summary>
    ''' The texts of the message boxes closed since the program was last started.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    Private ReadOnly pending As New Dictionary(Of String, Action(Of Form))
    Private running As Boolean
    Private tickFailure As ExceptionDispatchInfo

    ''' <summary>
    ''' Runs the action on the next form of this type that opens, then closes the form: for
    ''' dialogs the program shows modally.
    ''' </summary>
    Public Sub OnShown(ByVal typeName As String, ByVal action As Action(Of Form))
        pending(typeName) = action
    End Sub

    Public Sub Run(ByVal action As Action)
        If uiThread Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            uiThread = New Thread(Sub()
                                      invoker = New Control
                                      Dim handle As IntPtr = invoker.Handle
                                      closer = New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                      ready.Set()
                                      Application.Run()
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
            ready.WaitOne()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        invoker.Invoke(Sub()
                           Try
                               action()
                           Catch ex As Exception
                               failure = ExceptionDispatchInfo.Capture(ex)
                           End Try
                       End Sub)
        If failure Is Nothing Then failure = tickFailure
        tickFailure = Nothing
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Starts the program as My.MyApplication does with these command line arguments: a new main
    ''' form, shown. Must run inside Run.
    ''' </summary>
    Public Function StartProgram(ByVal ParamArray args() As String) As Form6950
        Global.CALTEZA.My.MyProject.Forms.Form6950 = Nothing
        Messages.Clear()
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(Global.CALTEZA.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
        Dim form As Form6950 = Global.CALTEZA.My.MyProject.Forms.Form6950
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Raises an event of a control or component as the user's action does, through its protected
    ''' On... method (OnKeyDown, OnLeave, OnClick, OnMouseClick, OnFileOk ...).
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        Try
            target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>
    ''' A register of the part as the DC590 stand-in holds it, read through the program's own link.
    ''' </summary>
    Public Function PartRegister(ByVal form As Form6950, ByVal reg As Byte) As Byte
        form.Regs6950.readRegs(reg, reg, False, False)
        form.Regs6950.AutoRead = False
        Return form.Regs6950.regs(reg)
    End Function

    ''' <summary>
    ''' Types text into a box and presses Enter.
    ''' </summary>
    Public Sub Enter(ByVal box As Control, ByVal text As String)
        box.Text = text
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Answers the next showing of a file dialog as a user does: the file name typed in, then its
    ''' Open or Save button.
    ''' </summary>
    Public Sub ChooseFile(ByVal dialog As FileDialog, ByVal fileName As String)
        OnShown("DialogForm", Sub(f)
                                  Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                                  DirectCast(field("fileNameComboBox"), ComboBox).Text = fileName
                                  DirectCast(field("openSaveButton"), Button).PerformClick()
                              End Sub)
    End Sub

    Private Sub closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            ElseIf pending.ContainsKey(f.GetType().Name) And Not running And f.Visible Then
                Dim action As Action(Of Form) = pending(f.GetType().Name)
                pending.Remove(f.GetType().Name)
                running = True
                Try
                    action(f)
                Catch ex As Exception
                    tickFailure = ExceptionDispatchInfo.Capture(ex)
                End Try
                running = False
                If Not f.IsDisposed AndAlso f.Visible Then f.Close()
            End If
        Next
    End Sub

End Module
