Imports System.Threading

''' <summary>
''' Runs test steps on one UI thread with a message loop, as the program's own forms run: the VB
''' default form instances belong to that thread, and timers, Invoke and modal boxes work there.
''' </summary>
Friend Module UI
    ''' <summary>The program's default form instances (those of the thread that reads them: the UI thread).</summary>
    Friend ReadOnly Property Forms As Global.Dalleza.My.MyProject.MyForms
        Get
            Return Global.Dalleza.My.MyProject.Forms
        End Get
    End Property
    Private Loop_ As Thread
    Private Host As Control
    Private ReadOnly Ready As New ManualResetEvent(False)

    Private Sub EnsureLoop()
        If Loop_ IsNot Nothing Then Return
        Loop_ = New Thread(Sub()
                               Host = New Control()
                               Host.CreateControl()
                               Dim unused = Host.Handle
                               Ready.Set()
                               Application.Run()
                           End Sub)
        Loop_.IsBackground = True
        Loop_.SetApartmentState(ApartmentState.STA)
        Loop_.Start()
        Ready.WaitOne()
    End Sub

    ''' <summary>Runs the step on the UI thread and waits for it.</summary>
    Friend Function Run(Of T)(ByVal Step_ As Func(Of T)) As T
        EnsureLoop()
        Return CType(Host.Invoke(Step_), T)
    End Function

    Friend Sub Run(ByVal Step_ As Action)
        EnsureLoop()
        Host.Invoke(Step_)
    End Sub

    ''' <summary>Starts the step on the UI thread without waiting (for steps that open a modal box).</summary>
    Friend Sub Post(ByVal Step_ As Action)
        EnsureLoop()
        Host.BeginInvoke(Step_)
    End Sub

    ''' <summary>Waits until the condition, read on the UI thread, holds.</summary>
    Friend Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 20)
        Dim Until_ As Date = Date.Now.AddSeconds(Seconds)
        While Not Run(Condition)
            If Date.Now > Until_ Then Throw New TimeoutException("Condition not met in time.")
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Waits for a message box (Mono's MessageBoxForm), returns its text, closes it and waits for it to go with the given answer.
    ''' </summary>
    Friend Function TakeMessage(Optional ByVal Answer As DialogResult = DialogResult.OK) As String
        Dim Box As Form = Nothing
        WaitFor(Function()
                    Box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.GetType.Name = "MessageBoxForm")
                    Return Box IsNot Nothing
                End Function)
        TakeMessage = Run(Function()
                       Dim Field = Box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                       Dim Text As String = CStr(Field.GetValue(Box))
                       Box.DialogResult = Answer
                       Return Text
                   End Function)
        WaitFor(Function() Not Box.Visible)
    End Function
End Module
