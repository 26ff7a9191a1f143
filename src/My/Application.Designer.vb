Namespace My

  Partial Friend Class MyApplication

    Protected Overrides Sub OnCreateMainForm()
      Me.MainForm = Global.pacv3.MainForm
    End Sub

  End Class

End Namespace
