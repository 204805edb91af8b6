Namespace My

   'The compiler supplies MyApplication and its Sub Main (MyType WindowsForms); this part names
   'the main window, and the program ends when it closes.
   Partial Friend Class MyApplication

      <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
      Protected Overrides Sub OnCreateMainForm()
         Me.MainForm = Global.WindowsApplication1.My.Forms.frmKidsNetLinksChristianEdition
      End Sub
   End Class
End Namespace
