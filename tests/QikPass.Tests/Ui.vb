Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports QikPass.modCommon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test as in a newly started program: on a new STA thread, as default form instances
''' such as the Options that PWDGenerate uses belong to the thread that made them, and with the
''' shared settings that the generator reads at their starting values.
''' </summary>
Module Ui
    ''' <summary>
    ''' What a dialog's action threw: the dialog is closed and the test fails with it.
    ''' </summary>
    Private dialogFailure As Exception

    Public Sub Run(ByVal body As Action, Optional ByVal seconds As Integer = 60)
        dictionaryLoadedFlag = False
        customDictionary = "dictionaryUS"
        PWDNumberedFlag = False
        PWDReOrderFlag = False
        dialogFailure = Nothing
        Dim failure As Exception = Nothing
        Dim program As New Thread(Sub()
                                      Try
                                          body()
                                      Catch ex As Exception
                                          failure = ex
                                      Finally
                                          ' The program's dialogs close with it: disposed here, not left to the finalizer.
                                          Global.QikPass.My.MyProject.Forms.Options = Nothing
                                          Global.QikPass.My.MyProject.Forms.mainOptions = Nothing
                                          Global.QikPass.My.MyProject.Forms.registerFrm = Nothing
                                      End Try
                                  End Sub)
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        If Not program.Join(TimeSpan.FromSeconds(seconds)) Then
            program.Abort()
            Throw New TimeoutException("The test did not finish.")
        End If
        If dialogFailure IsNot Nothing Then failure = dialogFailure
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
                                  Try
                                      act(shown)
                                  Catch ex As Exception
                                      dialogFailure = ex
                                      shown.Close()
                                  End Try
                              End Sub
        poll.Start()
    End Sub
End Module
