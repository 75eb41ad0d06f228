<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives Form1 as a user does, on the test's own thread and message loop.
Module Ui

    ' Runs the message loop until the condition holds; False after 20 seconds.
    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until = DateTime.Now.AddSeconds(20)
        Do Until condition()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ' Hands the next open form of the named type to answer, from a timer that runs in the modal
    ' dialog's own message loop.
    Sub Answer(ByVal typeName As String, ByVal answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = typeName)
                                   If dialog IsNot Nothing Then
                                       timer.Stop()
                                       answer(dialog)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ' Closes the next message box and hands on its text.
    Sub CloseNextMessageBox(ByVal shown As Action(Of String))
        Answer("MessageBoxForm", Sub(box)
                                     shown(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                                     box.Close()
                                 End Sub)
    End Sub

End Module
