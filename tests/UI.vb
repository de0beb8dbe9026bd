' The forms share one display and one message loop, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module UI

    ''' <summary>Pumps the message loop until the condition holds or five seconds pass.</summary>
    Function PumpUntil(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(5)
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return condition()
    End Function

    ''' <summary>Pumps the message loop for the given time.</summary>
    Sub Pump(ByVal milliseconds As Integer)
        Dim limit As Date = Date.Now.AddMilliseconds(milliseconds)
        PumpUntil(Function() Date.Now > limit)
    End Sub

    ''' <summary>
    ''' Runs action and answers each message box it brings up with the next of answers;
    ''' returns the texts of the boxes in the order they came.
    ''' </summary>
    Function Answering(ByVal action As Action, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim texts As New List(Of String)
        Dim pending As New Queue(Of DialogResult)(answers)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms
                        If box.Modal AndAlso box.DialogResult = DialogResult.None AndAlso pending.Count > 0 Then
                            texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                            box.DialogResult = pending.Dequeue()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

End Module
