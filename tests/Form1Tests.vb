' Form1's jobs, run through its own handlers as the program joins them, with the stand-ins from stubs/.
Public Class Form1Tests

    ''' <summary>
    ''' Clicking Button1 copies the typed address into IP at once and starts InfoCollector; the
    ''' labels are only checked once that timer has stopped.
    ''' </summary>
    <Fact>
    Public Sub GrabInfoFillsTheLabelsFromTheLocatorPage()
        Using f As New GarleVia.Form1()
            f.Show()
            f.TextBox1.Text = "8.8.8.8"
            f.Button1.PerformClick()
            Assert.Equal("8.8.8.8", f.IP.Text)
            ' WaitFor pumps the message loop for up to 20 seconds, so False here means
            ' InfoCollector never stopped.
            Assert.True(WaitFor(Function() Not f.InfoCollector.Enabled))
            ' Population is not compared, since the locator page always sends that input empty.
            Assert.Equal({"United States", "US", "37.751", "-97.822", "Washington D.C.", "American", "North America", "America/Chicago", "False", "United States dollar", "USD"},
                         {f.Country.Text, f.CountryCode.Text, f.La.Text, f.Lo.Text, f.CapitalCity.Text, f.Nationality.Text, f.WorldSection.Text, f.TimeZone.Text, f.IsProxy.Text, f.Currency.Text, f.CurrencyCode.Text})
            ' A page slower than the timer still fills the labels, with no crash and no stale values.
            Dim proxy = Net.WebRequest.DefaultWebProxy
            ' DefaultWebProxy is shared by the whole process, so it is swapped only inside Try and
            ' put back in Finally; SlowProxy accepts a single connection, so only this lookup is
            ' delayed.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy(SlowProxy())
            Try
                f.TextBox1.Text = "81.2.69.142"
                f.Button1.PerformClick()
                Assert.True(WaitFor(Function() Not f.InfoCollector.Enabled))
                Assert.Equal({"United Kingdom", "GB", "Gamlingay"}, {f.Country.Text, f.CountryCode.Text, f.City.Text})
            Finally
                Net.WebRequest.DefaultWebProxy = proxy
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' With an empty box no lookup may start, so "kept" must survive in Country and InfoCollector
    ''' must stay off.
    ''' </summary>
    <Fact>
    Public Sub GrabInfoWithAnEmptyBoxOnlyAsksForAnAddress()
        Using f As New GarleVia.Form1()
            f.Show()
            f.TextBox1.Text = ""
            f.Country.Text = "kept"
            Dim message As String = Nothing
            ' The handler is armed before the click because the message box is modal and
            ' PerformClick returns only after it closes.
            CloseNextMessageBox(Sub(text) message = text)
            f.Button1.PerformClick()
            Assert.Equal("Please, insert an IP address", message)
            Assert.False(f.InfoCollector.Enabled)
            Assert.Equal("kept", f.Country.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesEachCaptionAndItsValueSectionBySection()
        ' A new GUID-named folder guarantees that the single file found afterwards is the one Save
        ' wrote.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        IO.Directory.CreateDirectory(folder)
        Using f As New GarleVia.Form1()
            f.Show()
            f.TextBox1.Text = "8.8.8.8"
            f.IP.Text = "8.8.8.8"
            f.Country.Text = "United States"
            f.La.Text = "37.751"
            f.Lo.Text = "-97.822"
            f.CurrencyCode.Text = "USD"
            Dim suggested As String = Nothing
            ' The save dialog is modal, so a timer answers it: the editable combo box (not the
            ' DropDownList one) holds the suggested name, which is recorded before a path inside
            ' the folder is accepted.
            Answer("DialogForm", Sub(dialog)
                                     Dim name = dialog.Controls.OfType(Of ComboBox)().Single(Function(box) box.DropDownStyle <> ComboBoxStyle.DropDownList)
                                     suggested = name.Text
                                     name.Text = IO.Path.Combine(folder, "saved")
                                     CType(dialog.AcceptButton, Button).PerformClick()
                                 End Sub)
            f.SaveToolStripMenuItem.PerformClick()
            ' The suggested file name is the text of TextBox1.
            Assert.Equal("8.8.8.8", suggested)
        End Using
        Dim lines = IO.File.ReadAllLines(IO.Directory.GetFiles(folder).Single())
        Assert.StartsWith("The date is: ", lines(0))
        ' Empty labels still give a caption line ending in " : ", and La and Lo are joined with a
        ' slash, e.g. 37.751/-97.822; lines at indexes 9 to 14 are not compared.
        Assert.Equal({" ", "IP/URL : 8.8.8.8", "Is Proxy : ", "Cordinates(La/Lo) : 37.751/-97.822", " ", "---IP Location---", "IP : 8.8.8.8", "Country : United States"}, lines.Skip(1).Take(8))
        Assert.Equal({"---Country Stats---", "Capital City : ", "Nationality : ", "World Section : ", "Time Zone : ", "Population : ", " ",
                      "---Country Currency---", "Currency : ", "Currency Code : USD"}, lines.Skip(15))
    End Sub

    <Fact>
    Public Sub TraceRouteShowsTheTraceInTheTracertWindow()
        Using f As New GarleVia.Form1()
            f.Show()
            f.TextBox1.Text = "127.0.0.1"
            f.TraceRouteToolStripMenuItem.PerformClick()
            Dim window = Application.OpenForms.OfType(Of GarleVia.tracert)().Single()
            Assert.Matches("^traceroute to 127\.0\.0\.1 .*\n +1 +.*127\.0\.0\.1", window.RichTextBox1.Text)
            window.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TraceRouteWithoutTracertShowsTheReason()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        ' With PATH pointing nowhere the trace program cannot be started; Finally restores PATH so
        ' later tests find their programs.
        Environment.SetEnvironmentVariable("PATH", "/nonexistent")
        Try
            Using f As New GarleVia.Form1()
                f.Show()
                Dim message As String = Nothing
                CloseNextMessageBox(Sub(text) message = text)
                f.TraceRouteToolStripMenuItem.PerformClick()
                Assert.Matches("^.+\. Error Detected\.$", message)
                ' The tracert window opens even when the trace fails, and must be closed here.
                Application.OpenForms.OfType(Of GarleVia.tracert)().Single().Close()
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutWindow()
        Using f As New GarleVia.Form1()
            f.Show()
            f.AboutToolStripMenuItem.PerformClick()
            Dim window = Application.OpenForms.OfType(Of GarleVia.ab1)().Single()
            Assert.True(window.Visible)
            ' ab1_Load puts the title first, followed by a space and the version.
            Assert.StartsWith("GarleVia ", window.Label1.Text)
            window.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PasteReplacesTheBoxWithTheClipboardText()
        Using f As New GarleVia.Form1()
            f.Show()
            ' The clipboard is set on the test's own thread before the menu item reads it.
            Clipboard.SetText("81.2.69.142")
            f.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("81.2.69.142", f.TextBox1.Text)
        End Using
    End Sub

End Class
