Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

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
                f.Close()
            End If
        Next
    End Sub

End Module
