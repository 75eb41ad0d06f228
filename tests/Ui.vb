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

    ' The address of a proxy that holds the next request for a second and a half, then hands it on
    ' to the locator (http_proxy): a page that loads slower than Form1's timer.
    Function SlowProxy() As String
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim locator As New Uri(Environment.GetEnvironmentVariable("http_proxy"))
        Threading.Tasks.Task.Run(Sub()
                                     Using client = listener.AcceptTcpClient()
                                         listener.Stop()
                                         Threading.Thread.Sleep(1500)
                                         Dim upstream As New Net.Sockets.TcpClient(locator.Host, locator.Port)
                                         Threading.Tasks.Task.Run(Sub() client.GetStream().CopyTo(upstream.GetStream()))
                                         upstream.GetStream().CopyTo(client.GetStream())
                                     End Using
                                 End Sub)
        Return "http://127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port
    End Function

End Module
