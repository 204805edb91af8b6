''' <summary>
''' Help > About Kids NetLinks: the program's name and version, closed by OK.
''' </summary>
Public Class AboutBox1

   Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      lblProductName.Text = "Kids NetLinks Christian Edition" & vbCrLf & "Version " & My.Application.Info.Version.ToString()
   End Sub

   Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
      Me.Close()
   End Sub
End Class
