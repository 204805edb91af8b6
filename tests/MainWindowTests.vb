Imports WindowsApplication1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job of the main window, driven through its controls as a user would.
''' </summary>
Public Class MainWindowTests
   Implements IDisposable

   ''' <summary>
   ''' xUnit builds a new instance of this class for each test, so every test opens its own window
   ''' and starts only after the start page has completed.
   ''' </summary>
   Private ReadOnly form As frmKidsNetLinksChristianEdition = BrowserWindow.Open()
   Private ReadOnly browser As WebBrowser = CType(form.Controls("WebBrowser1"), WebBrowser)
   Private ReadOnly addressBar As Control = form.Controls("txtboxAddressBar")
   Private ReadOnly progressBar As ProgressBar = CType(form.Controls("ProgressBar1"), ProgressBar)

   Public Sub Dispose() Implements IDisposable.Dispose
      ' ToList copies the open forms first, because disposing a form removes it from
      ' Application.OpenForms while the loop would still be walking it; an About box left open by
      ' a test is disposed here too.
      For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
         openForm.Dispose()
      Next
   End Sub

   ''' <summary>
   ''' Presses the named button as a user would; the cast throws if the named control is not a
   ''' Button.
   ''' </summary>
   Private Sub Click(ByVal name As String)
      CType(form.Controls(name), Button).PerformClick()
   End Sub

   ''' <summary>
   ''' Both menu and item are looked up by control name, not by the text shown on the menu.
   ''' </summary>
   Private Function MenuItem(ByVal menu As String, ByVal item As String) As ToolStripItem
      Return CType(form.MainMenuStrip.Items(menu), ToolStripMenuItem).DropDownItems(item)
   End Function

   ''' <summary>
   ''' A page counts as shown only when the address bar, the browser's URL and the start of the
   ''' window title all agree on the address.
   ''' </summary>
   Private Sub AssertShown(ByVal address As String)
      Assert.Equal(address, addressBar.Text)
      Assert.Equal(address, browser.Url.AbsoluteUri)
      Assert.StartsWith(address, form.Text)
   End Sub

   ''' <summary>
   ''' Typing into the address bar loads nothing by itself; the test waits for the page only after
   ''' Go is pressed.
   ''' </summary>
   Private Sub Visit(ByVal address As String)
      addressBar.Text = address
      WaitForPage(form, Sub() Click("btnGo"))
   End Sub

   <Fact>
   Public Sub StartPageIsShownWhenTheWindowOpens()
      AssertShown(StartPage)
   End Sub

   <Fact>
   Public Sub GoLoadsTheTypedAddressAndFillsTheProgressBar()
      Dim html As String = "<html><body>Go</body></html>"
      Dim page As String = PageFile(html)
      Visit(page)
      AssertShown(page)
      ' Both Maximum and Value are expected to equal the page's length in characters: here 28,
      ' which is the length of "<html><body>Go</body></html>".
      Assert.Equal(html.Length, progressBar.Maximum)
      Assert.Equal(html.Length, progressBar.Value)
   End Sub

   <Fact>
   Public Sub BackAndForwardMoveBetweenLoadedPages()
      Dim page As String = PageFile("<html></html>")
      Visit(page)
      WaitForPage(form, Sub() Click("btnBack"))
      AssertShown(StartPage)
      ' There is no page before the first one: Back leaves it where it is.
      Click("btnBack")
      ' No page completes here, so the test cannot wait for one; pumping for 500 ms gives any
      ' unexpected navigation time to show up.
      Pump(Function() False, 500)
      AssertShown(StartPage)
      WaitForPage(form, Sub() Click("btnForward"))
      AssertShown(page)
   End Sub

   <Fact>
   Public Sub ReloadLoadsTheCurrentPageAgain()
      Dim page As String = PageFile("<p>1</p>")
      Visit(page)
      ' Rewriting the file before Reload shows that the page is read again rather than served from
      ' the earlier load: the new length is 10, not 8.
      IO.File.WriteAllText(New Uri(page).LocalPath, "<p>two</p>")
      WaitForPage(form, Sub() Click("btnReload"))
      AssertShown(page)
      Assert.Equal("<p>two</p>".Length, progressBar.Maximum)
   End Sub

   <Fact>
   Public Sub HomeGoesToTheBrowsersHomePage()
      WaitForPage(form, Sub() Click("btnHome"))
      ' The test expects Home to land on about:blank.
      Assert.Equal("about:blank", browser.Url.AbsoluteUri)
   End Sub

   <Fact>
   Public Sub TopLinksGoToTheirSites()
      ' Each pair is a button name and the address it must show; the request itself fails at the
      ' closed proxy port, but the address is still shown.
      For Each link As String() In {New String() {"btnGoogle", "http://www.google.com/"},
                                    New String() {"btnYahoo", "http://www.yahoo.com/"},
                                    New String() {"btnESPN", "http://www.espn.com/"},
                                    New String() {"btnMSNBC", "http://www.msnbc.com/"},
                                    New String() {"btnWeather", "http://www.weather.com/"}}
         WaitForPage(form, Sub() Click(link(0)))
         AssertShown(link(1))
      Next
   End Sub

   <Fact>
   Public Sub QuickLinksGoToTheChosenSite()
      Dim quickLinks As ComboBox = CType(form.Controls("ComboBox1"), ComboBox)
      ' Setting SelectedItem is enough to start navigation; the item must match the list text
      ' exactly, including the leading space in " eHarmony".
      WaitForPage(form, Sub() quickLinks.SelectedItem = "Billy Graham")
      AssertShown("http://www.billygraham.org/")
      WaitForPage(form, Sub() quickLinks.SelectedItem = " eHarmony")
      AssertShown("http://www.eharmony.com/")
   End Sub

   <Fact>
   Public Sub HelpMenuLinksGoToTheirPages()
      WaitForPage(form, Sub() MenuItem("HelpToolStripMenuItem", "KidsNetLinksHomeToolStripMenuItem").PerformClick())
      AssertShown("http://www.homepage.example/")
      WaitForPage(form, Sub() MenuItem("HelpToolStripMenuItem", "StepsToSalvationToolStripMenuItem").PerformClick())
      AssertShown("http://www.billygraham.org/SH_HowtobecomeaChristian.asp")
   End Sub

   <Fact>
   Public Sub ProgressOutsideTheRangeLeavesTheProgressBar()
      ' OnProgressChanged is protected, so reflection is used to raise the event without a real
      ' load. With -1 of 10000, Maximum is expected to take 10000 while Value stays at 0.
      Dim raise As Reflection.MethodInfo = GetType(WebBrowser).GetMethod("OnProgressChanged", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
      raise.Invoke(browser, {New WebBrowserProgressChangedEventArgs(-1, 10000)})
      Assert.Equal(10000, progressBar.Maximum)
      Assert.Equal(0, progressBar.Value)
   End Sub

   <Fact>
   Public Sub AboutShowsNameAndVersionUntilOK()
      MenuItem("HelpToolStripMenuItem", "AboutKidsNetLinksToolStripMenuItem").PerformClick()
      Application.DoEvents()
      ' Single fails the test if the menu click left no About box open, or more than one.
      Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
      Assert.Equal("About Kids NetLinks", about.Text)
      ' The \s+ covers the line break between the name and the version, and the version must have
      ' four numeric parts.
      Assert.Matches("^Kids NetLinks Christian Edition\s+Version \d+\.\d+\.\d+\.\d+$", about.Controls("lblProductName").Text)
      CType(about.Controls("btnOK"), Button).PerformClick()
      Application.DoEvents()
      Assert.True(about.IsDisposed)
   End Sub

   <Fact>
   Public Sub FileCloseClosesTheWindow()
      MenuItem("FileToolStripMenuItem", "CloseToolStripMenuItem").PerformClick()
      Application.DoEvents()
      Assert.True(form.IsDisposed)
   End Sub
End Class
