<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a person would. Each test runs on a thread of its own, so it
''' gets new default form instances; a Timer answers the modal dialogs in turn.
''' </summary>
Module Ui

    Sub OnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    'a step gives what to do with the newest open dialog if it is a T, else Nothing
    Function Answer(Of T As Form)(ByVal act As Action(Of T)) As Func(Of Form, Action)
        Return Function(f) If(TypeOf f Is T, Sub() act(CType(f, T)), Nothing)
    End Function

    'closes a message box (a form that is not the program's own)
    Function CloseMessage(ByVal f As Form) As Action
        Return If(f.GetType().Assembly Is GetType(frmMain).Assembly, Nothing, New Action(AddressOf f.Close))
    End Function

    ''' <summary>
    ''' Runs body while a Timer answers the dialogs that it opens with steps, in order. A step runs
    ''' from the message queue, not in the Tick, so the Timer goes on while a step waits on a
    ''' dialog of its own. Every step must be used up; a dialog left unanswered for 20 s is closed
    ''' and the test fails.
    ''' </summary>
    Sub Answering(ByVal body As Action, ByVal ParamArray steps() As Func(Of Form, Action))
        Dim queue As New Queue(Of Func(Of Form, Action))(steps)
        Dim failure As Exception = Nothing
        Dim pending As Boolean
        Dim deadline As Date = Now.AddSeconds(20)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.Modal).ToList()
                                If open.Count = 0 OrElse pending Then Exit Sub
                                Dim dialog = open.Last()
                                Dim act = If(failure Is Nothing AndAlso Now < deadline AndAlso queue.Count > 0, queue.Peek()(dialog), Nothing)
                                If act Is Nothing Then
                                    If failure Is Nothing AndAlso Now < deadline Then Exit Sub
                                    If failure Is Nothing Then failure = New TimeoutException(dialog.GetType().Name & " was left open")
                                    act = AddressOf dialog.Close
                                Else
                                    queue.Dequeue()
                                End If
                                pending = True
                                dialog.BeginInvoke(Sub()
                                                       pending = False
                                                       Try
                                                           act()
                                                       Catch ex As Exception
                                                           If failure Is Nothing Then failure = ex
                                                           dialog.Close()
                                                       End Try
                                                   End Sub)
                            End Sub
        tm.Start()
        body()
        tm.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.Empty(queue)
    End Sub

    Function ContinueTrial() As Func(Of Form, Action)
        Return Answer(Of frmAbout)(Sub(f) f.cmdCancel.PerformClick())
    End Function

    'ticks all the pictures but the last, and OK
    Function Choose(ByVal numButtons As String, ByVal answers As Integer) As Func(Of Form, Action)
        Return Answer(Of frmSelectImg)(Sub(f)
                                            For i As Integer = 0 To f.CheckedListBox1.Items.Count - 2
                                                f.CheckedListBox1.SetItemChecked(i, True)
                                            Next
                                            f.ComboBoxNumButtons.Text = numButtons
                                            f.NumericUpDown1.Value = answers
                                            f.cmdOK.PerformClick()
                                        End Sub)
    End Function

    'the first start on this machine: nothing saved yet
    Sub FirstStart()
        Try
            DeleteSetting("LearnRead")
        Catch ex As ArgumentException
        End Try
    End Sub

    ''' <summary>
    ''' Starts the program as My.Application does: frmMain's default instance, whose constructor
    ''' shows the trial dialog and the settings dialog, answered by steps; then the main window.
    ''' </summary>
    Function StartGame(ByVal ParamArray steps() As Func(Of Form, Action)) As frmMain
        Dim frm As frmMain = Nothing
        Answering(Sub() frm = Global.LearnToRead.My.MyProject.Forms.frmMain, steps)
        frm.Show()
        Return frm
    End Function

    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    Function Buttons(ByVal frm As frmMain) As List(Of ctlButton)
        Return frm.Controls.OfType(Of ctlButton)().ToList()
    End Function

    'a click as the pointer gives it: ctlButton answers on MouseDown
    Sub Click(ByVal btn As ctlButton)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(btn, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

End Module
