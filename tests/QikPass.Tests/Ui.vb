Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test on one STA thread, as the program runs all its forms on one: default form
''' instances, such as the Options that PWDGenerate uses, belong to the thread that made them.
''' </summary>
Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each job As Action In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal body As Action, Optional ByVal seconds As Integer = 60)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(seconds)) Then Throw New TimeoutException("The form thread did not finish.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Once a visible form of type T is open, runs act on it from the message loop of the modal
    ''' dialog: post this before the click that shows the dialog.
    ''' </summary>
    Public Sub WhenOpen(Of T As Form)(ByVal act As Action(Of T))
        WhenShown(Function(f) TypeOf f Is T, Sub(f) act(DirectCast(f, T)))
    End Sub

    ''' <summary>
    ''' Closes the next MsgBox and hands on its text, which Mono's message box form keeps in a
    ''' private field.
    ''' </summary>
    Public Sub WhenMessageBox(ByVal act As Action(Of String))
        WhenShown(Function(f) f.GetType().Name = "MessageBoxForm",
                  Sub(f)
                      Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                      act(CStr(text.GetValue(f)))
                      f.Close()
                  End Sub)
    End Sub

    Private Sub WhenShown(ByVal wanted As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim poll As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  Dim shown As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso wanted(f))
                                  If shown Is Nothing Then Return
                                  poll.Dispose()
                                  act(shown)
                              End Sub
        poll.Start()
    End Sub
End Module
