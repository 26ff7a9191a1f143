Imports System.IO
Imports System.Xml

''' <summary>
''' Each test starts and ends with no config file in the shared path. The file sits at a single
''' fixed path, and FormHelpers turns off parallel test runs, so one test's saved settings can't
''' leak into another.
''' </summary>
Public Class LoginTests
  Implements IDisposable

  Private form As MainForm

  Public Sub New()
    ' File.Delete does nothing when the file is absent, so this also works on a machine that has
    ' never saved a config.
    File.Delete(ConfigFile)
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    ' Only the form last assigned to the field is closed here, so tests that reopen the form close
    ' the earlier ones themselves.
    If form IsNot Nothing Then form.Close()
    File.Delete(ConfigFile)
  End Sub

  ''' <summary>
  ''' Fills valid fields and clicks login. The user name holds a space and the password an
  ''' ampersand, and the saved values are later checked against them.
  ''' </summary>
  Private Sub LogIn()
    form = OpenForm()
    form.txt_server.Text = "localhost:8080"
    form.txt_username.Text = "jo smith"
    form.txt_password.Text = "p&w"
    form.btn_login.PerformClick()
  End Sub

  ''' <summary>
  ''' SelectSingleNode returns Nothing when the path matches no node, so a missing element fails the
  ''' test with an exception rather than an assertion.
  ''' </summary>
  Private Function Config(ByVal xpath As String, ByVal name As String) As String
    Dim doc As New XmlDocument()
    doc.Load(ConfigFile)
    Return doc.SelectSingleNode(xpath).Attributes(name).Value
  End Function

  ''' <summary>
  ''' Builds the config by hand, as a previous run would have left it. The arguments are inserted
  ''' without XML escaping, so callers pass only "True" or "False".
  ''' </summary>
  Private Sub WriteConfig(ByVal remember As String, ByVal signin As String)
    File.WriteAllText(ConfigFile, "<ralmeria><server address=""localhost:8080"" port=""""/><user name=""jo"" pwd=""pw""/>" &
                      "<settings remember=""" & remember & """ signin=""" & signin & """ /></ralmeria>")
  End Sub

  <Fact>
  Public Sub LoginButtonNeedsAddressAndUserName()
    ' Login is enabled only while both the address and the user name are non-empty. Clearing
    ' either one disables it again.
    form = OpenForm()
    form.txt_server.Text = "localhost"
    Assert.False(form.btn_login.Enabled)
    form.txt_username.Text = "jo"
    Assert.True(form.btn_login.Enabled)
    form.txt_server.Text = ""
    Assert.False(form.btn_login.Enabled)
  End Sub

  <Fact>
  Public Sub LoginSavesFieldsAndShowsTheBrowserButtons()
    LogIn()
    Assert.Equal("localhost:8080", Config("//server", "address"))
    Assert.Equal("jo smith", Config("//user", "name"))
    ' Only checks that the password is not stored as typed. Its stored form is not pinned.
    Assert.NotEqual("p&w", Config("//user", "pwd"))
    Assert.False(form.txt_username.Visible)
    Assert.False(form.btn_login.Visible)
    Assert.True(form.backButton.Visible)
    Assert.True(form.homeButton.Visible)
    Assert.True(form.logoutButton.Visible)
    Assert.True(form.LogoutToolStripMenuItem.Enabled)
  End Sub

  <Fact>
  Public Sub LoginWithoutAddressShowsAMessageAndStaysOut()
    form = OpenForm()
    Dim messages As Integer = 0
    ' The click shows a modal message that blocks PerformClick. The form timer still ticks inside
    ' that modal loop, so it closes and counts every other open form. A count of one means exactly
    ' one message appeared.
    Dim closer As New Timer() With {.Interval = 100}
    AddHandler closer.Tick, Sub()
                              For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                messages += 1
                                box.Close()
                              Next
                            End Sub
    closer.Start()
    form.btn_login.PerformClick()
    closer.Stop()
    Assert.Equal(1, messages)
    Assert.True(form.btn_login.Visible)
    Assert.False(form.LogoutToolStripMenuItem.Enabled)
  End Sub

  <Fact>
  Public Sub CheckBoxesSaveSettingsAndSignInKeepsRemember()
    form = OpenForm()
    form.txt_server.Text = "localhost"
    form.txt_username.Text = "jo"
    ' OnClick toggles the check box as a real click does. The click alone writes the config,
    ' including the server address typed so far.
    Raise(form.chk_remember, "OnClick", EventArgs.Empty)
    Assert.Equal("True", Config("//settings", "remember"))
    Assert.Equal("False", Config("//settings", "signin"))
    Assert.Equal("localhost", Config("//server", "address"))

    ' Checking sign-in also checks remember. Clicking remember while sign-in is on leaves it
    ' checked and saved as True.
    Raise(form.chk_signin, "OnClick", EventArgs.Empty)
    Assert.True(form.chk_remember.Checked)
    Assert.Equal("True", Config("//settings", "signin"))

    Raise(form.chk_remember, "OnClick", EventArgs.Empty)
    Assert.True(form.chk_remember.Checked)
    Assert.Equal("True", Config("//settings", "remember"))
  End Sub

  <Fact>
  Public Sub StartRestoresRememberedFieldsAndSignsIn()
    ' Three starts: with remember off, the fields stay empty; with remember on, they are restored
    ' but login is still shown; with sign-in on, the form logs in at start.
    WriteConfig("False", "False")
    form = OpenForm()
    Assert.Equal("", form.txt_username.Text)
    form.Close()

    WriteConfig("True", "False")
    form = OpenForm()
    Assert.Equal("localhost:8080", form.txt_server.Text)
    Assert.Equal("jo", form.txt_username.Text)
    Assert.Equal("pw", form.txt_password.Text)
    Assert.True(form.chk_remember.Checked)
    Assert.True(form.btn_login.Visible)
    form.Close()

    WriteConfig("True", "True")
    form = OpenForm()
    Assert.True(form.chk_signin.Checked)
    Assert.False(form.btn_login.Visible)
    Assert.True(form.LogoutToolStripMenuItem.Enabled)
    form.Close()

    ' The sign-in saved the password protected; the next start reads it back.
    Assert.NotEqual("pw", Config("//user", "pwd"))
    form = OpenForm()
    Assert.Equal("pw", form.txt_password.Text)
  End Sub

  <Fact>
  Public Sub LogoutButtonAndMenuShowTheLoginFieldsAgain()
    LogIn()
    form.logoutButton.PerformClick()
    Assert.False(form.web_browser.Visible)
    Assert.True(form.txt_username.Visible)
    Assert.False(form.backButton.Visible)
    Assert.False(form.homeButton.Visible)
    Assert.False(form.logoutButton.Visible)

    ' The fields are still filled after logout, so clicking login signs in again before the menu
    ' item logs out.
    form.btn_login.PerformClick()
    form.LogoutToolStripMenuItem.PerformClick()
    Assert.False(form.web_browser.Visible)
    Assert.True(form.btn_login.Visible)
    Assert.False(form.LogoutToolStripMenuItem.Enabled)
  End Sub

  <Fact>
  Public Sub HomeAndBackButtonsRun()
    ' Only checks that the clicks raise no exception. No navigation result is asserted.
    LogIn()
    form.homeButton.PerformClick()
    form.backButton.PerformClick()
  End Sub

  <Fact>
  Public Sub LogFolderIsKeptInAnExistingConfig()
    form = OpenForm()
    ' With no config file present, setting the log folder creates none. Once a config exists, the
    ' values are kept and read back into private fields on the next start; logToFile holds the
    ' string "True".
    form.setLogFolder("logs", True)
    Assert.False(File.Exists(ConfigFile))
    form.Close()

    WriteConfig("False", "False")
    form = OpenForm()
    form.setLogFolder("logs", True)
    form.Close()
    form = OpenForm()
    Assert.Equal("logs", Field(form, "logFolder"))
    Assert.Equal("True", Field(form, "logToFile"))
  End Sub

End Class
