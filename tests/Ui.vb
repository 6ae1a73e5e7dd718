' Test helper: runs every test body on one UI thread, starts Form1 once as the program does
' (default instance, an ini with a call sign beside the exe), and closes any MessageBox that a
' test reaches, reporting its text as a failure instead of hanging the run.
Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(CollectionBehavior.CollectionPerAssembly)>
<Assembly: AssemblyFixture(GetType(UiShutdown))>

Public Class UiShutdown
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Stop()
    End Sub
End Class

Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread, Stuck As Boolean
    Public ReadOnly Dialogs As New List(Of String)
    Public ReadOnly Dir As String = Windows.Forms.Application.StartupPath

    Public ReadOnly Property F1 As WindowsApplication1.Form1
        Get
            Return WindowsApplication1.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Runs body on the UI thread with Form1 shown; fails on an exception or a dialog.</summary>
    Public Sub Run(body As Action)
        SyncLock Work
            If UiThread Is Nothing Then
                UiThread = New Thread(AddressOf Loop_) With {.IsBackground = True}
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
                Call0(AddressOf StartForm1)
            End If
        End SyncLock
        Try
            Call0(body)
            Assert.Empty(Dialogs)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    ''' <summary>Ends the UI loop before the process exits, so no paint runs while it is torn down.</summary>
    Public Sub [Stop]()
        Work.CompleteAdding()
        If UiThread IsNot Nothing Then UiThread.Join(10000)
    End Sub

    Private Sub Call0(body As Action)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         err = ex
                     End Try
                     done.Set()
                 End Sub)
        If Stuck OrElse Not done.Wait(TimeSpan.FromSeconds(120)) Then
            Stuck = True
            Throw New TimeoutException("UI thread busy: " & String.Join(" | ", Dialogs))
        End If
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Private Sub Loop_()
        Dim closer As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        Do
            Dim a As Action = Nothing
            If Work.TryTake(a, 20) Then a() Else Windows.Forms.Application.DoEvents()
        Loop Until Work.IsCompleted
    End Sub

    Private Sub CloseDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name.Contains("MessageBox") OrElse f.Modal Then
                Dim text = f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                    Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f))).ToArray()
                Dialogs.Add(f.Text & ": " & String.Join(" / ", text))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Waits while the UI thread keeps processing messages (timers, async loads).</summary>
    Public Sub Pump(ms As Integer)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < until
            Windows.Forms.Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Calls one of Form1's private members by name, as its event would.</summary>
    Public Function Invoke(target As Object, name As String, ParamArray args As Object()) As Object
        Dim m = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Return m.Invoke(target, args)
    End Function

    ''' <summary>Raises a control's event as a user's action does, through its protected On&lt;Event&gt; method.</summary>
    Public Sub Raise(c As Object, eventName As String, e As EventArgs)
        c.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>A left click, as MouseClick handlers receive it.</summary>
    Public Sub Click(c As Control)
        Raise(c, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
    End Sub

    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    ' The second start of a user: an ini with a call sign beside the exe, so no first-run prompt.
    Private Sub StartForm1()
        For Each f In Directory.GetFiles(Dir, "1010p*.*")
            File.Delete(f)
        Next
        File.WriteAllText(Path.Combine(Dir, "0928-1010p.ini"), "MyCALL=JA1TST" & vbCrLf)
        F1.Show()
        Pump(500)
    End Sub
End Module
