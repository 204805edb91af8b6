''' <summary>
''' A small web browser form built around one embedded WebBrowser control, with a text box that
''' serves as the address bar. Buttons, menu items and a quick-links combo box do one of two things:
''' they call the browser's history commands directly, or they write a fixed address into the text
''' box and then navigate to whatever the box holds, so the box shows the target as soon as a link
''' is chosen. When a page finishes loading, the completed-document handler writes the browser's
''' actual address back into the box and the window title, replacing the requested text with the
''' final one after any redirect. A progress handler mirrors load progress onto a progress bar.
''' </summary>
Public Class frmKidsNetLinksChristianEdition

   ''' <summary>
   ''' Runs after each finished load, so the address box always ends on the address the browser
   ''' actually reached. This holds even when the page was reached through the back, forward, reload
   ''' or home commands, which never write to the box themselves.
   ''' </summary>
   Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
      Me.Text = WebBrowser1.Url.AbsoluteUri & "Kids NetLinks Christian Edition"
      txtboxAddressBar.Text = WebBrowser1.Url.AbsoluteUri
   End Sub

   Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
      ' Navigates to the box text exactly as typed; nothing here adds a scheme or checks the text
      ' first.
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub

   Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
      ' GoBack and GoForward do nothing when there is no history in that direction; they return
      ' False rather than raising an error, and the result is ignored here.
      WebBrowser1.GoBack()
   End Sub

   Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
      WebBrowser1.GoForward()
   End Sub

   Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
      ' Reloads the page currently shown; the address box is left as it is until the load
      ' completes.
      WebBrowser1.Refresh()
   End Sub

   Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
      ' Goes to the home page set in the system browser settings, not the fixed page used by the
      ' home menu item below.
      WebBrowser1.GoHome()
   End Sub

   Private Sub btnOpenIE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenIE.Click
      ' Neither the embedded browser nor the address box changes here.
      Process.Start("http://www.google.com")   'Uses the default browser to open the page.  Doesn't stay on the same program.
   End Sub

   Private Sub btnGoogle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoogle.Click
      'Uses the web browser to navigate to a page.
      txtboxAddressBar.Text = "http://www.google.com"
      ' Every link handler uses these same two steps: the box is filled first, so navigation reads
      ' its address from there and the user sees the target before the page loads.
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub

   Private Sub btnMSNBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSNBC.Click
      txtboxAddressBar.Text = "http://www.msnbc.com"
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub

   Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
      'Close the form when user selects close from the menu bar.
      Me.Close()
   End Sub

   ''' <summary>
   ''' Unlike the Home button, this goes to one fixed address set right here.
   ''' </summary>
   Private Sub KidsNetLinksHomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KidsNetLinksHomeToolStripMenuItem.Click
      'Opens the home page in the browser.
      txtboxAddressBar.Text = "http://www.homepage.example"
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub

   Private Sub btnWeather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeather.Click
      'Weather Page
      txtboxAddressBar.Text = "http://www.weather.com"
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub

   Private Sub btnYahoo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahoo.Click
      're-points the browser at Yahoo.
      txtboxAddressBar.Text = "http://www.yahoo.com"
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub

   Private Sub btnESPN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESPN.Click
      're-points the browser at ESPN.
      txtboxAddressBar.Text = "http://www.espn.com"
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub

   Private Sub AboutKidsNetLinksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutKidsNetLinksToolStripMenuItem.Click
      ' Shows the about box through its default instance without blocking this form, so browsing
      ' can continue while it is open.
      AboutBox1.Show()
   End Sub

   ''' <summary>
   ''' SelectedItem is an Object, so each test below is a late-bound comparison of the item against
   ''' a label. A label must match the item text exactly, spacing and case included; otherwise the
   ''' selection falls through every test and nothing loads. The first match navigates and exits at
   ''' once, so later tests are never reached.
   ''' </summary>
   Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
      'This section of code will be used for the QuickLinks combo box.
      '**************************************
      On Error Resume Next
      ' With error resumption turned on, any runtime error inside this handler is skipped and
      ' execution carries on with the next statement instead of reaching the user. If nothing is
      ' selected, SelectedItem is Nothing, which compares as an empty string and matches no label.
      If ComboBox1.SelectedItem = "Billy Graham" Then
         txtboxAddressBar.Text = "http://www.billygraham.org/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Promise Keepers" Then
         txtboxAddressBar.Text = "http://www.promisekeepers.org/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Online Scripture" Then
         txtboxAddressBar.Text = "http://www.onlinescripture.com"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Crosswalk" Then
         txtboxAddressBar.Text = "http://www.crosswalk.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Christianity Today" Then
         txtboxAddressBar.Text = "http://www.christianitytoday.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Blue Letter Bible" Then
         txtboxAddressBar.Text = "http://www.blueletterbible.org/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Bible Gateway" Then
         txtboxAddressBar.Text = "http://www.biblegateway.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Koinonia House" Then
         txtboxAddressBar.Text = "http://www.khouse.org/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Answers In Genesis" Then
         txtboxAddressBar.Text = "http://www.answersingenesis.org/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Bible on the Web" Then
         txtboxAddressBar.Text = "http://www.bibleontheweb.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Sermon Search" Then
         txtboxAddressBar.Text = "http://www.sermonsearch.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Christian Headlines" Then
         txtboxAddressBar.Text = "http://www.christianheadlines.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Focus On The Family" Then
         txtboxAddressBar.Text = "http://www.focusonthefamily.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Gospel.com" Then
         txtboxAddressBar.Text = "http://www.gospel.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      ' This label begins with a space, so the combo item must carry that same leading space to
      ' match.
      If ComboBox1.SelectedItem = " eHarmony" Then
         txtboxAddressBar.Text = "http://www.eharmony.com"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Harvest Online" Then
         txtboxAddressBar.Text = "http://www.harvest.org/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "CrossDaily" Then
         txtboxAddressBar.Text = "http://www.crossdaily.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "The Bible Source" Then
         txtboxAddressBar.Text = "http://www.thebiblesource.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         On Error Resume Next
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Bible Resources" Then
         txtboxAddressBar.Text = "http://bibleresources.bible.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         On Error Resume Next
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Christian Café" Then
         txtboxAddressBar.Text = "http://www.christiancafe.com"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Easton's Bible Dictionary" Then
         txtboxAddressBar.Text = "http://bible.crosswalk.com/Dictionaries/EastonsBibleDictionary/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "Nave's Topical Bible" Then
         txtboxAddressBar.Text = "http://bible.crosswalk.com/Concordances/NavesTopicalBible/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      If ComboBox1.SelectedItem = "ChristianAnswers.net" Then
         txtboxAddressBar.Text = "http://www.christiananswers.net/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
         Exit Sub
      End If
      ' This is the last test, so no exit follows it; leaving the block ends the handler anyway.
      If ComboBox1.SelectedItem = "The Bible Master" Then
         txtboxAddressBar.Text = "http://www.biblemaster.com/"
         WebBrowser1.Navigate(txtboxAddressBar.Text)
      End If
   End Sub

   ''' <summary>
   ''' Maximum is set before Value, so the range check and the assignment both work against this
   ''' event's total. The check keeps Value inside the bar's range, since an out-of-range value
   ''' would raise an error. A negative current value, which the control reports once a download is
   ''' done, is skipped and leaves the bar where it was. For example, a total of 1000 with a current
   ''' value of 250 shows a quarter-full bar, while a current value of 1200 is ignored.
   ''' </summary>
   Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
      'Depending on the value of the current progress/max progress,
      'the progress bar will display how much a page has been loaded.
      '**********************
      ProgressBar1.Maximum = CInt(e.MaximumProgress)
      If e.CurrentProgress >= 0 AndAlso e.CurrentProgress <= e.MaximumProgress Then
         ProgressBar1.Value = CInt(e.CurrentProgress)
      End If
   End Sub

   ''' <summary>
   ''' Goes straight to one fixed page, showing its address in the box first like the other links.
   ''' </summary>
   Private Sub StepsToSalvationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepsToSalvationToolStripMenuItem.Click
      txtboxAddressBar.Text = "http://www.billygraham.org/SH_HowtobecomeaChristian.asp"
      WebBrowser1.Navigate(txtboxAddressBar.Text)
   End Sub
End Class
