Public Class ProgramTests

    ' The program as a user starts it: the framework opens Form1, and File > Exit ends the process.
    <Fact>
    Public Sub StartOpensTheMainWindowAndExitEndsTheProgram()
        Dim title As String
        Using f As New GarleVia.Form1()
            title = f.Text
        End Using
        Using program = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GarleVia.exe") & """")
            Dim xdotool = Process.Start("xdotool", "search --sync --onlyvisible --name """ & title & """ sleep 1 mousemove --window %1 60 12 click 1 sleep 1 mousemove --window %1 60 135 click 1")
            Assert.True(xdotool.WaitForExit(30000))
            Assert.True(program.WaitForExit(10000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

End Class
