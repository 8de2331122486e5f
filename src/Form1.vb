' Runs a simple web browser built around WebBrowser1, where the address box ComboBox1, the
' navigation buttons and several menu items all end in calls on that one control. Searches take
' the text of ComboBox2 and turn it into a Google, Yahoo or YouTube results URL, chosen by
' RadioButton1 to RadioButton3. A page load passes through three browser events in order:
' Navigating hides the status label, ProgressChanged fills and shows ProgressBar1, and
' DocumentCompleted writes the loaded URL back into ComboBox1 and resets the bar. The theme menu
' items recolor the form's controls one by one, each with its own palette.
Partial Public Class Form1

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Navigates to whatever is in the address box without adding it to the drop-down list,
        ' unlike pressing Enter in ComboBox1_KeyDown.
        WebBrowser1.Navigate(ComboBox1.Text)
    End Sub

    ''' <summary>
    ''' Wired to both the Exit item and ToolStripSeparator1, so a click on either closes the form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSeparator1.Click, ExitToolStripMenuItem1.Click
        Close()

    End Sub

    Private Sub Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Back.Click
        ' GoBack and GoForward do nothing when there is no page in that direction.
        WebBrowser1.GoBack()
    End Sub
    'Back button function


    Private Sub Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Forward.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh.Click, Refresh.Click
        WebBrowser1.Refresh()
    End Sub


    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        WebBrowser1.Stop()
        'An stop button that stops the program from loading
    End Sub



    ''' <summary>
    ''' Each radio button is tested on its own rather than with ElseIf, so no search runs when none
    ''' is checked. The query text is escaped before it is joined into the URL.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Ok here you have the search button
        'Read as many google you as checked, and if it is it will take the URL to google and do the search
        If RadioButton1.Checked Then
            ' EscapeDataString keeps reserved characters out of the query string: for example,
            ' cats & dogs becomes cats%20%26%20dogs, so the ampersand cannot start a new
            ' parameter.
            WebBrowser1.Navigate("http://www.google.co.in/search?hl=en&q=" + Uri.EscapeDataString(ComboBox2.Text) + "&btnG=Google+Search&meta=")
        End If

        If RadioButton2.Checked Then
            ' Same pattern with Yahoo's p parameter; the fixed parameters after it are sent as
            ' they stand.
            WebBrowser1.Navigate("http://search.yahoo.com/search?p=" + Uri.EscapeDataString(ComboBox2.Text) + "&fr=yfp-t-501&toggle=1&cop=mss&ei=UTF-8&fp_ip=IN&vc=")
        End If
        If RadioButton3.Checked Then
            WebBrowser1.Navigate("http://www.youtube.com/results?search_query=" + Uri.EscapeDataString(ComboBox2.Text) + "&search_type=&aq=-1&oq=")
            'Here you see that it will open up youtube if the Youtube button is checked
        End If

    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown


        ' Only Enter does anything here. The typed text is added to the drop-down list every time,
        ' with no check for duplicates or empty text, and the window title is set before the page
        ' has loaded.
        If e.KeyCode = Keys.Enter Then
            ComboBox1.Items.Add(ComboBox1.Text)
            'Adds the link to the combobox narrowlist 
            WebBrowser1.Navigate(ComboBox1.Text)
            'Navigates to the browser according to the link
            Me.Text = ComboBox1.Text
            'Changes the title text

        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Picking an earlier entry from the drop-down list loads it again.
        WebBrowser1.Navigate(ComboBox1.Text)

    End Sub

    Private Sub BlackAndWhiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackAndWhiteToolStripMenuItem.Click
        ' Colors are set control by control, and no theme restores properties it does not set
        ' itself, so anything left out keeps the value from the theme chosen before.
        BackColor = Color.Black
        ComboBox1.BackColor = Color.White
        ComboBox2.BackColor = Color.White
        ComboBox1.ForeColor = Color.Black
        ComboBox2.ForeColor = Color.Black

        RadioButton1.ForeColor = Color.White
        RadioButton2.ForeColor = Color.White
        RadioButton3.ForeColor = Color.White
        StatusStrip1.BackColor = Color.Black
        MenuStrip1.BackColor = Color.Black
        FileToolStripMenuItem.ForeColor = Color.DeepSkyBlue
        ThemeToolStripMenuItem.ForeColor = Color.DeepSkyBlue
        HelpToolStripMenuItem1.ForeColor = Color.DeepSkyBlue
        ToolStripStatusLabel1.ForeColor = Color.DeepSkyBlue

        Back.BackColor = Color.White
        Forward.BackColor = Color.White
        Refresh.BackColor = Color.White
        Cancel.BackColor = Color.White
        Home.BackColor = Color.White
        Button6.BackColor = Color.White
        Button7.BackColor = Color.White


        'Here I use the theme menu option to change out the Theme
        'To black and white. Meaning a black background.

    End Sub

    Private Sub RegularToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegularToolStripMenuItem.Click

        ' Color.Empty clears the explicit color, so the form and its controls fall back to their
        ' default or inherited colors instead of a fixed one.
        BackColor = Color.Empty
        ForeColor = Color.Empty
        'Changes the theme color to the standard

        RadioButton1.ForeColor = Color.Black
        RadioButton2.ForeColor = Color.Black
        RadioButton3.ForeColor = Color.Black
        ComboBox1.BackColor = Color.White
        ComboBox2.BackColor = Color.White
        ComboBox1.ForeColor = Color.Black
        ComboBox2.ForeColor = Color.Black
        StatusStrip1.BackColor = Color.Empty
        MenuStrip1.BackColor = Color.Empty
        FileToolStripMenuItem.ForeColor = Color.Black
        ThemeToolStripMenuItem.ForeColor = Color.Black
        ThemeToolStripMenuItem.BackColor = Color.Empty
        FileToolStripMenuItem.BackColor = Color.Empty
        HelpToolStripMenuItem1.BackColor = Color.Empty
        HelpToolStripMenuItem1.ForeColor = Color.Empty
        ToolStripStatusLabel1.ForeColor = Color.Black
        Back.BackColor = Color.Empty
        Forward.BackColor = Color.Empty
        Refresh.BackColor = Color.Empty
        Cancel.BackColor = Color.Empty
        Home.BackColor = Color.Empty
        Button6.BackColor = Color.Empty
        Button7.BackColor = Color.Empty


    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        ' Hidden for the whole load; DocumentCompleted makes it visible again.
        ToolStripStatusLabel1.Visible = False
        'When navigating



    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Print, print preview and properties all act on the page currently loaded in WebBrowser1.
        WebBrowser1.ShowPrintDialog()

    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        WebBrowser1.ShowPrintPreviewDialog()
        'I made the print preview dialog work
    End Sub

    Private Sub PropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesToolStripMenuItem.Click
        WebBrowser1.ShowPropertiesDialog()
        'I made the properties dialog work!

    End Sub

    Private Sub Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Home.Click
        WebBrowser1.Navigate("http://www.google.be/")

        'This is the home button
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        ' Shows the address actually loaded, which can differ from the typed text after a
        ' redirect. The progress bar is then zeroed and hidden until the next ProgressChanged.
        ComboBox1.Text = WebBrowser1.Url.ToString
        StatusStrip1.Visible = True
        ProgressBar1.Value = 0
        ToolStripStatusLabel1.Visible = True
        ProgressBar1.Visible = False

    End Sub

    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        'When progress bar is changed
        Dim newValueF, maxValueF As Single
        newValueF = e.CurrentProgress
        maxValueF = e.MaximumProgress
        ' Scales the browser's progress onto the bar's range: CurrentProgress 50 of
        ' MaximumProgress 200, with a bar Maximum of 100, gives 0.25 × 100 = 25. The check skips a
        ' zero maximum and values below zero or above the maximum, which would divide by zero or
        ' set a Value the bar rejects.
        If maxValueF > 0 AndAlso newValueF >= 0 AndAlso newValueF <= maxValueF Then
            ProgressBar1.Value = CInt(newValueF / maxValueF * ProgressBar1.Maximum)
        End If
        ' Shown even when the check above skipped the update, so the bar appears on the first
        ' event of a load.
        ProgressBar1.Visible = True
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://www.warez-bb.org/")



    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click

    End Sub

    Private Sub GoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoldToolStripMenuItem.Click
        ' Unlike Black and white, this clears the BackColor of FileToolStripMenuItem and
        ' ThemeToolStripMenuItem. It leaves the ForeColor of HelpToolStripMenuItem1 as the
        ' previous theme set it.
        BackColor = Color.Gold
        ForeColor = Color.Empty

        RadioButton1.ForeColor = Color.Gold
        RadioButton2.ForeColor = Color.Gold
        RadioButton3.ForeColor = Color.Gold
        ComboBox1.BackColor = Color.DeepSkyBlue
        ComboBox2.BackColor = Color.DeepSkyBlue

        ComboBox1.ForeColor = Color.Black
        ComboBox2.ForeColor = Color.Black
        StatusStrip1.BackColor = Color.Gold
        MenuStrip1.BackColor = Color.Gold
        FileToolStripMenuItem.ForeColor = Color.Black
        ThemeToolStripMenuItem.ForeColor = Color.Black
        ThemeToolStripMenuItem.BackColor = Color.Empty
        FileToolStripMenuItem.BackColor = Color.Empty
        HelpToolStripMenuItem1.BackColor = Color.Empty
        ToolStripStatusLabel1.ForeColor = Color.Black
        Back.BackColor = Color.Gold
        Forward.BackColor = Color.Gold
        Refresh.BackColor = Color.Gold
        Cancel.BackColor = Color.Gold
        Home.BackColor = Color.Gold
        Button6.BackColor = Color.Gold
        Button7.BackColor = Color.Gold

    End Sub

    Private Sub NewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub OnlyTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Uses each button's control name as its caption and moves Back's image to the bottom so
        ' the text shows above it; only Back and Refresh change.
        Back.Text = Back.Name
        Back.ImageAlign = ContentAlignment.BottomCenter

        Refresh.Text = Refresh.Name
    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        WebBrowser1.Navigate("http://project-site.example")
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        ' Shows the default instance of AboutBox1 without blocking the browser form.
        AboutBox1.Show()
    End Sub

    Private Sub LimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles LimeToolStripMenuItem.Click
        ' Unlike the Gold theme, this clears the buttons' ForeColor and leaves their BackColor
        ' untouched, so they keep whatever background the previous theme gave them.
        BackColor = Color.Lime
        ForeColor = Color.Empty
        RadioButton1.ForeColor = Color.Lime
        RadioButton2.ForeColor = Color.Lime
        RadioButton3.ForeColor = Color.Lime
        ComboBox1.BackColor = Color.DeepSkyBlue
        ComboBox2.BackColor = Color.DeepSkyBlue

        ComboBox1.ForeColor = Color.Black
        ComboBox2.ForeColor = Color.Black
        StatusStrip1.BackColor = Color.Lime
        MenuStrip1.BackColor = Color.Lime
        FileToolStripMenuItem.ForeColor = Color.DeepSkyBlue
        ThemeToolStripMenuItem.ForeColor = Color.DeepSkyBlue
        ThemeToolStripMenuItem.BackColor = Color.Empty
        FileToolStripMenuItem.BackColor = Color.Empty
        HelpToolStripMenuItem1.BackColor = Color.Empty
        HelpToolStripMenuItem1.ForeColor = Color.DeepSkyBlue
        ToolStripStatusLabel1.ForeColor = Color.Black
        Back.ForeColor = Color.Empty
        Forward.ForeColor = Color.Empty
        Refresh.ForeColor = Color.Empty
        Cancel.ForeColor = Color.Empty
        Home.ForeColor = Color.Empty
        Button6.ForeColor = Color.Empty
        Button7.ForeColor = Color.Empty


    End Sub

    Private Sub ContactToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ContactToolStripMenuItem.Click
        WebBrowser1.Navigate("mailto:contact@company.example")
    End Sub
End Class
