Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports Caltavia.My

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a UI thread of their own, the program's default form instances, the
''' message boxes a step shows, and the calls that the system32 stand-ins log.
''' </summary>
Module Ui
    ReadOnly LogPath As String = Path.Combine(Environment.GetEnvironmentVariable("windir"), "system32", "calls.log")

    Function Forms() As MyProject.MyForms
        Return MyProject.Forms
    End Function

    ''' <summary>
    ''' Runs a test's steps on a new UI thread and closes the forms they left open, so each test
    ''' starts with new default instances.
    ''' </summary>
    Sub OnUiThread(ByVal steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim uiThread As New Thread(
            Sub()
                Try
                    steps()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        f.Dispose()
                    Next
                End Try
            End Sub) With {.IsBackground = True}
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        If Not uiThread.Join(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("The UI thread did not end")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Runs a test's steps on a new UI thread with the main window shown.
    ''' </summary>
    Sub WithMainWindow(ByVal steps As Action(Of Form1))
        OnUiThread(
            Sub()
                Forms.Form1.Show()
                steps(Forms.Form1)
            End Sub)
    End Sub

    ''' <summary>
    ''' Does the step and returns the titles of the message boxes it showed, closing each one.
    ''' </summary>
    Function MessageTitles(ByVal [step] As Action) As List(Of String)
        Dim titles As New List(Of String)
        Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                    If box IsNot Nothing Then
                        titles.Add(box.Text)
                        box.Close()
                    End If
                End Sub
            closer.Start()
            [step]()
        End Using
        Return titles
    End Function

    ''' <summary>
    ''' Does the step and returns the calls that the stand-ins logged, sorted, since Shell does not
    ''' wait and they may finish in any order. It waits for the expected number, then a little
    ''' longer for any call beyond it.
    ''' </summary>
    Function CallsOf(ByVal expected As Integer, ByVal [step] As Action) As String()
        File.Delete(LogPath)
        [step]()
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until ReadCalls().Length >= expected OrElse Now > deadline
            Thread.Sleep(100)
        Loop
        Thread.Sleep(500)
        Dim calls() As String = ReadCalls()
        Array.Sort(calls, StringComparer.Ordinal)
        Return calls
    End Function

    ''' <summary>
    ''' Whether the last step's stand-ins logged the first call before the second.
    ''' </summary>
    Function CallsInOrder(ByVal first As String, ByVal second As String) As Boolean
        Dim calls As List(Of String) = ReadCalls().ToList()
        Return calls.Contains(first) AndAlso calls.IndexOf(first) < calls.IndexOf(second)
    End Function

    Private Function ReadCalls() As String()
        Return If(File.Exists(LogPath), File.ReadAllLines(LogPath), New String() {})
    End Function
End Module
