Imports System.Reflection

Public Class StartTests

  <Fact>
  Public Sub StartOpensTheSkinnedLoginWindow()
    Dim app As New Global.pacv3.My.MyApplication()
    Dim hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ' Invokes the application's OnCreateMainForm through reflection, so the form is built the way
    ' program start builds it, without running its message loop.
    app.GetType().GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
    Dim form As MainForm = app.GetType().GetProperty("MainForm", hidden).GetValue(app)
    form.Show()
    Application.DoEvents()
    Assert.Equal("PAC", form.Text)
    Assert.Equal(New Size(262, 381), form.BackgroundImage.Size)
    Assert.NotNull(form.Icon)
    Assert.NotNull(form.Region)
    Assert.True(form.txt_username.Visible)
    form.Close()
  End Sub

End Class
