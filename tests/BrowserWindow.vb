Imports WindowsApplication1

''' <summary>
''' Opens the main window as the program does and pumps its messages. Every web request goes to a
''' closed port on this machine, so no request leaves it and each such page fails at once.
''' </summary>
Friend Module BrowserWindow

   Public Const StartPage As String = "http://www.onlinescripture.com/"

   Function Open() As frmKidsNetLinksChristianEdition
      Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", 9)
      Dim form As New frmKidsNetLinksChristianEdition()
      WaitForPage(form, AddressOf form.Show)
      Return form
   End Function

   ''' <summary>Runs action, then pumps messages until WebBrowser1 has completed a page.</summary>
   Sub WaitForPage(ByVal form As Form, ByVal action As Action)
      Dim completed As Boolean = False
      Dim handler As WebBrowserDocumentCompletedEventHandler = Sub(sender, e) completed = True
      Dim browser As WebBrowser = CType(form.Controls("WebBrowser1"), WebBrowser)
      AddHandler browser.DocumentCompleted, handler
      action()
      Pump(Function() completed)
      RemoveHandler browser.DocumentCompleted, handler
      Assert.True(completed, "no page completed")
   End Sub

   Sub Pump(ByVal done As Func(Of Boolean), Optional ByVal milliseconds As Integer = 10000)
      Dim watch As Stopwatch = Stopwatch.StartNew()
      Do
         Application.DoEvents()
         Threading.Thread.Sleep(5)
      Loop Until done() OrElse watch.ElapsedMilliseconds > milliseconds
   End Sub

   ''' <summary>Writes a page to a new file and returns its file:// address.</summary>
   Function PageFile(ByVal html As String) As String
      Dim path As String = IO.Path.GetTempFileName()
      IO.File.WriteAllText(path, html)
      Return New Uri(path).AbsoluteUri
   End Function
End Module
