Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs form code on a thread of its own, pumps its messages and answers its dialogs.</summary>
Public Module Ui
    Public Sub RunUi(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    ' Application.Exit ends every later message loop of its thread, so each test
                                    ' gets a thread. WinForms under Mono posts every Await continuation to one
                                    ' control, made on the first thread that used a WindowsFormsSynchronizationContext:
                                    ' each thread gets its own.
                                    SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                    Dim invoker As New Control()
                                    invoker.CreateControl()
                                    GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, invoker)
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The forms did not finish.")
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
