''' <summary>
''' What Form1 does, through its controls as a user starts it. The browser engine is the stand-in
''' from stubs/, loaded by Mono with MONO_BROWSER_ENGINE=webkit.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Address Form1 starts on; the start, Back, Home and Refresh tests compare the address box or
    ''' completed loads with it.
    ''' </summary>
    Private Const StartPage As String = "http://www.google.be/"

    ''' <summary>Shows a new Form1 and lets its start page load.</summary>
    Private Shared Function Started() As Duck_Web_Browser.Form1
        Dim form As New Duck_Web_Browser.Form1
        form.Show()
        ' Show runs Form1's Load, which begins the first navigation, so Settle must follow before
        ' any test reads the address box.
        Settle()
        Return form
    End Function

    ''' <summary>Lets the message loop run until the engine's page-load events are done.</summary>
    Private Shared Sub Settle()
        ' A fixed 400 ms wait rather than waiting for an event, so it also returns when a load was
        ' stopped or never began; the engine needs about six 10 ms timer ticks per load.
        Dim clock = Stopwatch.StartNew()
        Do While clock.ElapsedMilliseconds < 400
            ' DoEvents lets the engine's WinForms timer tick on this thread; sleeping alone would
            ' never deliver the queued load events.
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Types an address and clicks Go, then lets the page load.</summary>
    Private Shared Sub Visit(ByVal form As Duck_Web_Browser.Form1, ByVal address As String)
        form.ComboBox1.Text = address
        form.Button6.PerformClick()
        Settle()
    End Sub

    Private Shared Function Completions(ByVal form As Duck_Web_Browser.Form1) As List(Of String)
        Dim seen As New List(Of String)
        ' The handler stays attached for the form's lifetime and fills the returned list as loads
        ' complete; attaching after Started leaves the start page's completion out.
        AddHandler form.WebBrowser1.DocumentCompleted, Sub(sender, e) seen.Add(e.Url.ToString)
        Return seen
    End Function

    <Fact>
    Public Sub StartLoadsTheStartPage()
        Using form = Started()
            Assert.Equal("Duck Web Browser", form.Text)
            Assert.Equal({"File", "Theme", "Help"}, form.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(item) item.Text))
            Assert.Equal(StartPage, form.ComboBox1.Text)
            ' The status label is checked after Settle, so it shows the state once the first load
            ' has finished.
            Assert.True(form.ToolStripStatusLabel1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub GoNavigatesToTheAddressBox()
        Using form = Started()
            Visit(form, "duck.example")
            Assert.Equal("http://duck.example/", form.ComboBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterAddsToTheListNavigatesAndSetsTheTitle()
        Using form = Started()
            ' OnKeyDown is protected, so reflection is used to raise KeyDown on the combo box as a
            ' typed key would.
            Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            form.ComboBox1.Text = "duck.example"
            onKeyDown.Invoke(form.ComboBox1, {New KeyEventArgs(Keys.Enter)})
            ' The title is taken from the typed text at once, before any load event, which is why
            ' it is checked before Settle.
            Assert.Equal("duck.example", form.Text)
            Settle()
            Assert.Equal("http://duck.example/", form.ComboBox1.Text)
            onKeyDown.Invoke(form.ComboBox1, {New KeyEventArgs(Keys.A)})
            onKeyDown.Invoke(form.ComboBox1, {New KeyEventArgs(Keys.Enter)})
            Settle()
            ' The A key adds nothing, and the second Enter adds the box's text, which by then is
            ' the resolved address, giving the typed text and then the full URL.
            Assert.Equal({"duck.example", "http://duck.example/"}, form.ComboBox1.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub PickingFromTheListNavigates()
        Using form = Started()
            form.ComboBox1.Items.Add("list.example")
            ' Relies on the list being empty after start, so index 0 is the item just added;
            ' changing the selection is what navigates.
            form.ComboBox1.SelectedIndex = 0
            Settle()
            Assert.Equal("http://list.example/", form.ComboBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BackThenForward()
        Using form = Started()
            Visit(form, "duck.example")
            ' After Visit the history holds the start page and duck.example, so Back moves to the
            ' first entry and Forward returns to the second.
            form.Back.PerformClick()
            Settle()
            Assert.Equal(StartPage, form.ComboBox1.Text)
            form.Forward.PerformClick()
            Settle()
            Assert.Equal("http://duck.example/", form.ComboBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshReloadsTheCurrentPage()
        Using form = Started()
            Dim seen = Completions(form)
            ' Reload restarts the current history entry without adding one, so exactly one
            ' completion, for the start page, is expected.
            form.Refresh.PerformClick()
            Settle()
            Assert.Equal({StartPage}, seen)
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsAPendingLoad()
        Using form = Started()
            Dim seen = Completions(form)
            form.WebsiteToolStripMenuItem.PerformClick()
            ' Cancel is clicked before any message is pumped, so Stop clears the queued steps
            ' before the first tick; neither the history commit nor a completion happens.
            form.Cancel.PerformClick()
            Settle()
            Assert.Empty(seen)
            Assert.Equal(StartPage, form.ComboBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HomeGoesToTheStartPage()
        Using form = Started()
            Visit(form, "duck.example")
            form.Home.PerformClick()
            Settle()
            Assert.Equal(StartPage, form.ComboBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SearchUsesTheCheckedSiteOrNone()
        Using form = Started()
            Dim seen = Completions(form)
            form.ComboBox2.Text = "ducks"
            form.Button7.PerformClick()
            Settle()
            ' No search site is checked yet, so the search navigates nowhere.
            Assert.Empty(seen)
            form.RadioButton2.Checked = True
            form.Button7.PerformClick()
            Settle()
            ' The whole Yahoo address is expected verbatim; "ducks" needs no escaping.
            Assert.Equal("http://search.yahoo.com/search?p=ducks&fr=yfp-t-501&toggle=1&cop=mss&ei=UTF-8&fp_ip=IN&vc=", form.ComboBox1.Text)
            form.ComboBox2.Text = "duck & goose #1+2%"
            form.RadioButton1.Checked = True
            form.Button7.PerformClick()
            Settle()
            ' The Google query is percent-encoded (space %20, & %26, # %23, + %2B, % %25), so
            ' these characters stay inside q instead of splitting the query or starting a
            ' fragment.
            Assert.Equal("http://www.google.co.in/search?hl=en&q=duck%20%26%20goose%20%231%2B2%25&btnG=Google+Search&meta=", form.WebBrowser1.Url.AbsoluteUri)
        End Using
    End Sub

    <Fact>
    Public Sub InfoAndContact()
        Using form = Started()
            form.WebsiteToolStripMenuItem.PerformClick()
            Settle()
            Assert.Equal("http://project-site.example/", form.ComboBox1.Text)
            form.ContactToolStripMenuItem.PerformClick()
            Settle()
            Assert.Equal("mailto:contact@company.example", form.ComboBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PageLoadFeedback()
        Using form = Started()
            Dim whileLoading As New List(Of String)
            AddHandler form.WebBrowser1.ProgressChanged,
                Sub(sender, e) whileLoading.Add($"{form.ProgressBar1.Value} {form.ProgressBar1.Visible} {form.ToolStripStatusLabel1.Visible}")
            Visit(form, "duck.example")
            Assert.Equal({"50 True False", "100 True False"}, whileLoading)
            Assert.Equal("http://duck.example/", form.ComboBox1.Text)
            Assert.True(form.ToolStripStatusLabel1.Visible)
            Assert.False(form.ProgressBar1.Visible)
            ' Once the load ends, the bar is hidden and reset to 0 and the status label shows
            ' again.
            Assert.Equal(0, form.ProgressBar1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ProgressOutOfRangeIsSkipped()
        Using form = Started()
            Dim handler = GetType(Duck_Web_Browser.Form1).GetMethod("WebBrowser1_ProgressChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            form.ProgressBar1.Value = 30
            ' A zero maximum, a negative current and a current above the maximum must leave the
            ' value untouched; the bar stays shown.
            For Each e In {New WebBrowserProgressChangedEventArgs(5, 0), New WebBrowserProgressChangedEventArgs(-1, 10), New WebBrowserProgressChangedEventArgs(11, 10)}
                handler.Invoke(form, {form.WebBrowser1, e})
            Next
            Assert.Equal(30, form.ProgressBar1.Value)
            Assert.True(form.ProgressBar1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ThemesSetTheirOwnColoursAndLeaveTheRest()
        Using form = Started()
            form.BlackAndWhiteToolStripMenuItem.PerformClick()
            Assert.Equal(Color.Black, form.BackColor)
            Assert.Equal(Color.White, form.Back.BackColor)
            Assert.Equal(Color.DeepSkyBlue, form.HelpToolStripMenuItem1.ForeColor)

            form.GoldToolStripMenuItem.PerformClick()
            Assert.Equal(Color.Gold, form.BackColor)
            ' Each theme sets only its own colours, so Gold keeps the DeepSkyBlue Help foreground
            ' from Black-and-white, and Lime keeps Gold's Back colour.
            Assert.Equal(Color.Gold, form.Back.BackColor)
            Assert.Equal(Color.DeepSkyBlue, form.ComboBox1.BackColor)
            Assert.Equal(Color.DeepSkyBlue, form.HelpToolStripMenuItem1.ForeColor)

            form.LimeToolStripMenuItem.PerformClick()
            Assert.Equal(Color.Lime, form.BackColor)
            Assert.Equal(Color.Lime, form.RadioButton1.ForeColor)
            Assert.Equal(Color.Gold, form.Back.BackColor)

            form.RegularToolStripMenuItem.PerformClick()
            ' Regular restores the system control colour, black text and a white address box.
            Assert.Equal(SystemColors.Control, form.BackColor)
            Assert.Equal(Color.Black, form.RadioButton1.ForeColor)
            Assert.Equal(Color.White, form.ComboBox1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' Not in a Using block, since Exit closes and disposes the form itself.
        Dim form = Started()
        form.ExitToolStripMenuItem1.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutForm()
        Using form = Started()
            form.AboutToolStripMenuItem1.PerformClick()
            ' The About box is found among the open forms; Single fails if none or several are
            ' open.
            Dim about = Application.OpenForms.OfType(Of Duck_Web_Browser.AboutBox1).Single()
            Assert.True(about.Visible)
            Assert.Equal("Duck Web Browser", about.LabelProductName.Text)
            about.OKButton.PerformClick()
            ' OK closes the dialog, and the test expects it disposed afterwards.
            Assert.True(about.IsDisposed)
        End Using
    End Sub

End Class
