Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs form code on a thread of its own, pumps its messages and answers its dialogs.</summary>
Public Module Ui
    ' One thread for every test's forms: WinForms under Mono posts the Await continuations of every
    ' thread to the thread that first made a WindowsFormsSynchronizationContext.
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                For Each item In work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub RunUi(body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    Public Sub PumpUntil(done As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        While Not done()
            If DateTime.Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private timer As Windows.Forms.Timer

    ''' <summary>Closes each message box that opens, answering it with the next of answers (OK when they run out), and records its text.</summary>
    Public Function AnswerDialogs(ParamArray answers As DialogResult()) As List(Of String)
        Dim texts As New List(Of String)
        timer?.Dispose()
        timer = New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                       Dim field = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                       If field Is Nothing OrElse Not f.Visible Then Continue For
                                       f.DialogResult = If(texts.Count < answers.Length, answers(texts.Count), DialogResult.OK)
                                       texts.Add(CStr(field.GetValue(f)))
                                   Next
                               End Sub
        timer.Start()
        Return texts
    End Function
End Module
