''' <summary>
''' Runs the tests' steps on one thread that pumps Windows Forms messages, as the program's own
''' thread does, and answers the message boxes and dialogs that a step raises.
''' </summary>
Module Ui
    Private ReadOnly host As Control = StartHost()

    Private Function StartHost() As Control
        Dim made As Control = Nothing
        Dim ready As New Threading.ManualResetEvent(False)
        Dim pump As New Threading.Thread(Sub()
                                             made = New Control()
                                             Dim handle = made.Handle
                                             ready.Set()
                                             Application.Run()
                                         End Sub)
        pump.SetApartmentState(Threading.ApartmentState.STA)
        pump.IsBackground = True
        pump.Start()
        ready.WaitOne()
        Return made
    End Function

    Function Answer(result As DialogResult) As Action(Of Form)
        Return Sub(dialog) dialog.DialogResult = result
    End Function

    ''' <summary>
    ''' Runs the step on the forms' thread; each dialog it shows gets the next reply (a dialog
    ''' beyond them is cancelled). Returns the text of each dialog, in the order shown.
    ''' </summary>
    Function Run(stepToRun As Action, ParamArray replies() As Action(Of Form)) As List(Of String)
        Dim shown As New List(Of String)
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Dim answered As New List(Of Form)
                        Dim watcher As New System.Windows.Forms.Timer With {.Interval = 20}
                        AddHandler watcher.Tick,
                            Sub()
                                For Each dialog In Application.OpenForms.Cast(Of Form).ToArray()
                                    If dialog.Modal AndAlso dialog.Visible AndAlso Not answered.Contains(dialog) Then
                                        answered.Add(dialog)
                                        Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        shown.Add(If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog))))
                                        If shown.Count <= replies.Length Then replies(shown.Count - 1)(dialog) Else dialog.DialogResult = DialogResult.Cancel
                                    End If
                                Next
                            End Sub
                        watcher.Start()
                        Try
                            stepToRun()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            watcher.Dispose()
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New Exception("The step failed: " & failure.Message, failure)
        Return shown
    End Function

    ''' <summary>Pumps messages until the condition holds, as the program's idle loop does.</summary>
    Sub WaitFor(condition As Func(Of Boolean))
        Dim limit = DateTime.Now.AddSeconds(20)
        Do Until condition() OrElse DateTime.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Drops every form the last test left open, so the next one starts anew.</summary>
    Sub CloseAll()
        Run(Sub()
                For Each form In Application.OpenForms.Cast(Of Form).ToArray()
                    form.Dispose()
                Next
            End Sub)
    End Sub
End Module
