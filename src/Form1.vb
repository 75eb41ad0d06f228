' Looks up location details for an entered IP address or host name by loading a lookup web page in
' an embedded browser and copying values from that page's input fields into the form's display
' controls. Button1_Click starts the navigation and the InfoCollector timer. InfoCollector_Tick
' waits until the browser is idle, reads the fields once and stops the timer. The save command
' writes the same controls to a text file, so it records whatever the last lookup left there. A
' trace-route command runs the system tracert tool against the same input and shows its output on
' the tracert form.
Imports System
Imports System.IO
Imports System.Diagnostics

Public Class Form1

    'Save All Info To TXT File
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToolStripMenuItem.Click

        ' Set only after the user confirms the dialog, from the stream the dialog opens on the
        ' chosen file.
        Dim myStream As Stream
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.DefaultExt = "txt"
        saveFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        saveFileDialog1.FilterIndex = 0
        saveFileDialog1.RestoreDirectory = True

        ' Suggests the entered address as the file name, so each saved report defaults to being
        ' named after its lookup.
        saveFileDialog1.FileName = TextBox1.Text

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            myStream = saveFileDialog1.OpenFile()
            ' The report has a fixed order of label text followed by value text, with sections
            ' split by lines holding one space. Every value is read from its control at save time,
            ' so fields no lookup has filled are written empty.
            Using writer As New StreamWriter(myStream)

                writer.Write("The date is: ")
                writer.WriteLine(DateTime.Now)
                writer.WriteLine(" ")

                writer.Write("IP/URL : ")
                writer.WriteLine(TextBox1.Text)

                writer.WriteLine(Label21.Text & " " & IsProxy.Text)
                ' Latitude and longitude are joined by a slash, for example "12.3/45.6".
                writer.WriteLine(Label19.Text & " " & La.Text & "/" & Lo.Text)
                writer.WriteLine(" ")

                writer.WriteLine("---IP Location---")
                writer.WriteLine(Label4.Text & " " & IP.Text)
                writer.WriteLine(Label7.Text & " " & Country.Text)
                writer.WriteLine(Label9.Text & " " & CountryCode.Text)
                writer.WriteLine(Label11.Text & " " & Region1.Text)
                writer.WriteLine(Label13.Text & " " & RegionCode.Text)
                writer.WriteLine(Label15.Text & " " & City.Text)
                writer.WriteLine(Label17.Text & " " & CityCode.Text)
                writer.WriteLine(" ")

                writer.WriteLine("---Country Stats---")
                writer.WriteLine(Label31.Text & " " & CapitalCity.Text)
                writer.WriteLine(Label29.Text & " " & Nationality.Text)
                writer.WriteLine(Label27.Text & " " & WorldSection.Text)
                writer.WriteLine(Label25.Text & " " & TimeZone.Text)
                writer.WriteLine(Label23.Text & " " & Population.Text)
                writer.WriteLine(" ")

                writer.WriteLine("---Country Currency---")
                writer.WriteLine(Label2.Text & " " & Currency.Text)
                writer.WriteLine(Label5.Text & " " & CurrencyCode.Text)

                writer.Close()
            End Using

            If myStream IsNot Nothing Then
                myStream.Close()
            End If

        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    'Grab IP Button
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Any non-empty text is accepted and appended to the query as typed, without any format
        ' check or encoding.
        If TextBox1.Text.Length > 0 Then

            Dim sURI As String = "http://www.geobytes.com/IpLocator.htm?GetLocation&IpAddress=" & TextBox1.Text

            WebBrowser1.Navigate(sURI)
            ' Starts the timer that reads the page fields once the page has loaded. See InfoCollector_Tick.
            InfoCollector.Start()
            ' The IP control shows the typed input at once rather than a value read from the page.
            IP.Text = TextBox1.Text
        Else
            MsgBox("Please, insert an IP address")
        End If

    End Sub

    'Find the Input Fields and Grab their Text
    Private Sub InfoCollector_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles InfoCollector.Tick

        ' A page still loading is read on a later tick.
        If WebBrowser1.IsBusy Then Return

        ' Each known name attribute maps to exactly one display control. Inputs with other names
        ' are ignored. A field absent from the page leaves its control's previous value, and if a
        ' name repeats, the last matching element wins.
        Dim inputs As HtmlElementCollection = WebBrowser1.Document.GetElementsByTagName("input")

        For Each element As HtmlElement In inputs
            Dim inputName As String = element.GetAttribute("name")
            If inputName = "ro-no_bots_pls13" Then
                Country.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls12" Then
                CountryCode.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls14" Then
                RegionCode.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls16" Then
                CityCode.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls10" Then
                La.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls8" Then
                CapitalCity.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls7" Then
                Nationality.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls4" Then
                WorldSection.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls15" Then
                Region1.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls17" Then
                City.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls19" Then
                Lo.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls9" Then
                TimeZone.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls3" Then
                Population.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls11" Then
                IsProxy.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls1" Then
                Currency.Text = element.GetAttribute("Value")
            End If
            If inputName = "ro-no_bots_pls" Then
                CurrencyCode.Text = element.GetAttribute("Value")
            End If
        Next

        ' Stopping after one full pass means each lookup is read once. The next Button1 click
        ' starts the timer again.
        InfoCollector.Stop()

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Paste Button
        TextBox1.Text = Clipboard.GetText()

    End Sub

    'Menu Strip > Exit
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Overwrites the input with the clipboard's text, which is empty when the clipboard holds no
    ''' text.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        'Paste
        TextBox1.Text = Clipboard.GetText()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    'Menu Strip > Trace Route
    Private Sub TraceRouteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TraceRouteToolStripMenuItem.Click

        Dim RT As Process = New Process()
        ' Redirecting standard output requires shell execution to be off.
        RT.StartInfo.UseShellExecute = False
        RT.StartInfo.RedirectStandardOutput = True

        Try
            ' The window opens before the process runs because ReadToEnd below blocks the UI
            ' thread until tracert finishes.
            tracert.Show()
            RT.StartInfo.FileName = "tracert"
            ' Quotes are stripped from the input and the result is wrapped in quotes, so it goes
            ' to tracert as one argument. For example, a"b becomes "ab".
            RT.StartInfo.Arguments = """" & TextBox1.Text.Replace("""", "") & """"
            RT.StartInfo.CreateNoWindow = True
            RT.Start()
            ' Doubled carriage returns in the output are collapsed to single ones before display.
            tracert.RichTextBox1.Text = Replace(RT.StandardOutput.ReadToEnd(), vbCr & vbCr, vbCr)
            ' Reading all output before waiting stops the child process from blocking on a full
            ' output pipe.
            RT.WaitForExit()

        Catch Ex As System.ComponentModel.Win32Exception
            ' Raised, for example, when the tracert executable cannot be started. Its message is
            ' shown to the user.
            MsgBox(Ex.Message & ". Error Detected.")
        Finally
            ' Runs whether or not the process started, so the Process object is released on both
            ' paths.
            RT.Dispose()
        End Try

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ab1.Show()
    End Sub

    Private Sub IsProxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsProxy.Click

    End Sub
End Class
