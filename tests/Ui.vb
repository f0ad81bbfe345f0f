Imports System.Collections.Concurrent
Imports System.Threading

' Runs each test on one thread of its own, where the program's forms live, from an empty
' registry and data folder; closes every message box and keeps its text in Messages.
Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()
    Private WithEvents answerer As System.Windows.Forms.Timer

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ReadOnly Property Forms As garvotro.My.MyProject.MyForms
        Get
            Return garvotro.My.MyProject.Forms
        End Get
    End Property

    Function Key(ByVal name As String) As RegistryKey
        Return Registry.CurrentUser.CreateSubKey(name)
    End Function

    Sub Run(ByVal body As Action)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         Clean()
                         answerer = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                         body()
                     Catch ex As Exception
                         err = ex
                     Finally
                         Clean()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Sub Clean()
        If answerer IsNot Nothing Then answerer.Dispose()
        Application.DoEvents()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Registry.CurrentUser.DeleteSubKeyTree("Software\garvotro", False)
        Key("Software\Microsoft\Windows\CurrentVersion\Run").DeleteValue("garvotro", False)
        If IO.Directory.Exists(file_path) Then IO.Directory.Delete(file_path, True)
        Messages.Clear()
        toziru = 0
        zenkaizikan = Nothing
        timerstart = False
    End Sub

    Private Sub answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                f.Close()
            End If
        Next
    End Sub

    ' Lets the forms' events and timers run until the condition holds (or the time is up).
    Function Until(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 5) As Boolean
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    ' Starts the program's main form as My.Application does.
    Function Start() As Form1
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ' Raises a control's own event (Click, MouseDown, ...) as a user's action does.
    Sub Raise(ByVal target As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {If(e, EventArgs.Empty).GetType()}, Nothing).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    ' Opens an xterm of the given class and title as another program's window, and gives it the focus.
    Function OtherWindow(ByVal kurasu As String, ByVal title As String) As Process
        Dim p As Process = Process.Start("xterm", "-class " & kurasu & " -T " & title)
        Process.Start("xdotool", "search --sync --class " & kurasu & " windowfocus --sync").WaitForExit()
        Return p
    End Function

    Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function
End Module
