Imports System.Xml
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography

''' <summary>
''' A borderless, custom-shaped login window that keeps connection settings in an XML file in the
''' user's Documents folder, fills the login fields from that file on load, and on login points an
''' embedded web browser at a page on the entered server. The shared config document is reloaded
''' from disk by MainForm_Load, SaveSettings and setLogFolder before each use, and the last two
''' write it back. The text-box and checkbox handlers set bSaveSettings and refresh the login
''' button, and btn_login_Click saves the settings before navigating once that flag is set. The
''' mouse handlers drag the form by hand, minimizing hides it behind the tray icon, and clip_sides
''' cuts the window outline to rounded top and bottom caps.
''' </summary>
Public Class MainForm
  Inherits System.Windows.Forms.Form
  Private mouseOffset As Point
  Private isMouseDown As Boolean = False

  ''' <summary>
  ''' Set to True by the text-box and checkbox handlers and never cleared in this class, so once
  ''' set, every login rewrites the config file.
  ''' </summary>
  Private bSaveSettings As Boolean
  ''' <summary>
  ''' True once btn_login_Click has navigated the browser; both logout handlers test it before
  ''' swapping the login controls back in.
  ''' </summary>
  Private bLoggedIn As Boolean
  Private settingsFolder As String
  Private logFolder As String
  ''' <summary>
  ''' Holds the Boolean flag as the string "True" or "False", the same form it takes in the XML
  ''' attribute.
  ''' </summary>
  Private logToFile As String

  Dim config As XmlDocument = New XmlDocument
  ''' <summary>
  ''' mouseTop and mouseLeft hold the form corner's offset from the cursor in screen coordinates;
  ''' moveFrm is -1 while a drag is in progress and 0 otherwise.
  ''' </summary>
  Dim mouseTop As Integer, mouseLeft As Integer, moveFrm As Integer

  ''' <summary>
  ''' Stores the log folder and flag and writes them as attributes of the &lt;other&gt; element,
  ''' creating that element under the ralmeria root if absent; nothing is written when the config
  ''' file does not exist yet.
  ''' </summary>
  Public Sub setLogFolder(ByVal name As String, ByVal chk_log As Boolean)
    logFolder = name
    logToFile = chk_log.ToString
    ' Uses the same Documents fallback as MainForm_Load, so both read and write the same
    ' pac_config.xml.
    If settingsFolder Is Nothing Then
      settingsFolder = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    End If
    Dim fName As String = settingsFolder & "\pac_config.xml"
    If File.Exists(fName) Then
      config.Load(fName)
      Dim settings_node As XmlNode = config.DocumentElement.SelectSingleNode("//other")
      If settings_node Is Nothing Then
        settings_node = config.CreateElement("other")
        Dim xn As XmlNode = config.DocumentElement.SelectSingleNode("//ralmeria")
        xn.AppendChild(settings_node)
      End If
      CreateAttribute(settings_node, config, "logfolder", logFolder)
      CreateAttribute(settings_node, config, "logToFile", logToFile)
      config.Save(fName)
    End If
  End Sub

  Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
    Me.Dispose()
  End Sub

  Private Sub LogOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutToolStripMenuItem.Click
    If bLoggedIn Then
      web_browser.Visible = False
      ShowLoginControls()
      bLoggedIn = False
    End If

    Me.LogoutToolStripMenuItem.Enabled = False
  End Sub

  ''' <summary>
  ''' Loads saved settings, applies auto sign-in, sets the background image and shapes the window.
  ''' </summary>
  Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    If settingsFolder Is Nothing Then
      settingsFolder = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    End If
    Dim fName As String = settingsFolder & "\pac_config.xml"
    If File.Exists(fName) Then
      config.Load(fName)
      Dim settings_node As XmlNode = config.DocumentElement.SelectSingleNode("//settings")
      ' SaveSettings stores Boolean.ToString, which gives "True"; the default template holds
      ' "false", which does not match, so remember counts as off until the first save.
      If settings_node.Attributes.GetNamedItem("remember").Value = "True" Then


        Dim server_node As XmlNode = config.DocumentElement.SelectSingleNode("//server")
        txt_server.Text = server_node.Attributes.GetNamedItem("address").Value

        Dim user_node As XmlNode = config.DocumentElement.SelectSingleNode("//user")
        txt_username.Text = user_node.Attributes.GetNamedItem("name").Value
        Try
          ' The stored pwd is Base64 of UTF-8 bytes protected for the current Windows user.
          ' Non-Base64 text raises FormatException and data this user cannot unprotect raises
          ' CryptographicException; either way the raw attribute value is used.
          txt_password.Text = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(user_node.Attributes.GetNamedItem("pwd").Value), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As Exception When TypeOf ex Is FormatException Or TypeOf ex Is CryptographicException
          txt_password.Text = user_node.Attributes.GetNamedItem("pwd").Value ' saved in plain text before it was protected
        End Try

        chk_remember.Checked = True
      End If

      ' The <other> element is written by setLogFolder; logToFile is read only when that attribute
      ' exists, otherwise the field keeps its current value.
      Dim other_node As XmlNode = config.DocumentElement.SelectSingleNode("//other")
      If Not other_node Is Nothing Then
        logFolder = other_node.Attributes.GetNamedItem("logfolder").Value
        If Not other_node.Attributes.GetNamedItem("logToFile") Is Nothing Then
          logToFile = other_node.Attributes.GetNamedItem("logToFile").Value
        End If
      End If

      ' Must run before the sign-in test, because auto-login happens only when btn_login is
      ' enabled, that is, when the server and user name were filled in.
      EnableLoginButton()

      If settings_node.Attributes.GetNamedItem("signin").Value = "True" And btn_login.Enabled = True Then
        chk_signin.Checked = True
        ' Calls the click handler directly with no event args, performing a login exactly as a
        ' button press would.
        btn_login_Click(Me, Nothing)

      End If

    End If

    ' Syncs the Logout menu item with whether the auto-login above took place.
    If bLoggedIn Then
      LogoutToolStripMenuItem.Enabled = True
    Else
      LogoutToolStripMenuItem.Enabled = False
    End If

    ' A pac.png in a Resources folder relative to the working directory takes precedence over the
    ' embedded image.
    If File.Exists(Path.Combine("Resources", "pac.png")) Then
      Me.BackgroundImage = Image.FromFile(Path.Combine("Resources", "pac.png"))
    End If
    If Me.BackgroundImage Is Nothing Then
      Me.BackgroundImage = My.Resources.pac
    End If
    clip_sides()
    Me.Text = "PAC"

  End Sub

  ''' <summary>
  ''' Rebuilds the config from disk, or from a template with empty attributes when no file exists,
  ''' then overwrites address, name, password and both checkbox flags. Name and password are written
  ''' even when remember is off; only the remember flag decides whether MainForm_Load reads them
  ''' back.
  ''' </summary>
  Private Sub SaveSettings()
    Dim fName As String = settingsFolder & "\pac_config.xml"
    If File.Exists(fName) Then
      config.Load(fName)
    Else
      Dim defaultConfig As String
      defaultConfig = "<ralmeria><server address="""" port=""""/><user name="""" pwd=""""/><settings remember=""false"" signin=""false"" /></ralmeria>"
      config.LoadXml(defaultConfig)
    End If

    Dim server_node As XmlNode = config.DocumentElement.SelectSingleNode("//server")
    CreateAttribute(server_node, config, "address", txt_server.Text)

    Dim user_node As XmlNode = config.DocumentElement.SelectSingleNode("//user")
    CreateAttribute(user_node, config, "name", txt_username.Text)
    ' UTF-8 bytes, protected for the current user, then Base64: the exact inverse of the decoding
    ' in MainForm_Load.
    CreateAttribute(user_node, config, "pwd", Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txt_password.Text), Nothing, DataProtectionScope.CurrentUser)))

    Dim settings_node As XmlNode = config.DocumentElement.SelectSingleNode("//settings")
    CreateAttribute(settings_node, config, "remember", chk_remember.Checked.ToString)
    CreateAttribute(settings_node, config, "signin", chk_signin.Checked.ToString)
    config.Save(fName)
    EnableLoginButton()
  End Sub

  Private Sub btn_login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_login.Click
    If bSaveSettings Then
      SaveSettings()
    End If

    If txt_server.Text <> "" Then
      Dim login_url As String
      ' The server text is inserted unescaped, so it may carry a port as host:port; only the
      ' account and password are escaped.
      login_url = "http://" & txt_server.Text & "/pac_login.htm?login_account=" & Uri.EscapeDataString(txt_username.Text) & "&login_password=" & Uri.EscapeDataString(txt_password.Text) & "&login_type=auto"
      web_browser.Url = New Uri(login_url)
      HideLoginControls()
      Me.Controls.Add(web_browser)
      web_browser.Visible = True
      bLoggedIn = True
      Me.LogoutToolStripMenuItem.Enabled = True
      Me.backButton.Visible = True
      Me.homeButton.Visible = True
      Me.logoutButton.Visible = True
    Else
      MessageBox.Show("The PBX Server address is not set")
      bLoggedIn = False
      Me.LogoutToolStripMenuItem.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' Sets an attribute, reusing the existing one or creating it. Append replaces any attribute of
  ''' the same name, so calling with "remember" and "True" on &lt;settings remember="false"&gt;
  ''' leaves remember="True".
  ''' </summary>
  Private Sub CreateAttribute(ByVal node As XmlNode, ByVal xdoc As XmlDocument, ByVal name As String, ByVal value As String)
    Dim a As XmlAttribute
    If node.Attributes.GetNamedItem(name) Is Nothing Then
      a = xdoc.CreateAttribute(name)
    Else
      a = CType(node.Attributes.GetNamedItem(name), XmlAttribute)
    End If
    a.Value = value
    node.Attributes.Append(a)
  End Sub

  ''' <summary>
  ''' Hides the same nine controls that ShowLoginControls shows; the two lists must be kept in step.
  ''' </summary>
  Private Sub HideLoginControls()
    txt_password.Hide()
    txt_server.Hide()
    txt_username.Hide()
    lbl_password.Hide()
    lbl_server.Hide()
    lbl_username.Hide()
    btn_login.Hide()
    chk_remember.Hide()
    chk_signin.Hide()
  End Sub

  Private Sub ShowLoginControls()
    txt_password.Show()
    txt_server.Show()
    txt_username.Show()
    lbl_password.Show()
    lbl_server.Show()
    lbl_username.Show()
    btn_login.Show()
    chk_remember.Show()
    chk_signin.Show()
  End Sub


  ''' <summary>
  ''' Assigning Text in MainForm_Load also raises this, so loading remembered values already sets
  ''' bSaveSettings.
  ''' </summary>
  Private Sub txt_username_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_username.TextChanged
    bSaveSettings = True
    EnableLoginButton()
  End Sub

  Private Sub txt_password_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_password.TextChanged
    bSaveSettings = True
    EnableLoginButton()
  End Sub

  Private Sub txt_server_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_server.TextChanged
    bSaveSettings = True
    EnableLoginButton()
  End Sub

  Private Sub txt_port_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    bSaveSettings = True
    EnableLoginButton()
  End Sub

  ''' <summary>
  ''' Login needs both server and user name; the password may be empty. Example: server "host" with
  ''' an empty user name disables the button.
  ''' </summary>
  Private Sub EnableLoginButton()

    If txt_server.Text.Length = 0 Or txt_username.Text.Length = 0 Then
      btn_login.Enabled = False
    Else
      btn_login.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' While sign-in is checked, remember is forced back on, so unchecking it has no effect; each
  ''' click saves immediately.
  ''' </summary>
  Private Sub chk_remember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_remember.Click
    bSaveSettings = True
    If chk_signin.Checked = True Then
      chk_remember.Checked = True
    End If

    SaveSettings()
  End Sub

  ''' <summary>
  ''' Checking sign-in also checks remember because MainForm_Load reads the signin flag only from a
  ''' file that exists and applies it after the remember branch has filled the fields.
  ''' </summary>
  Private Sub chk_signin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_signin.Click
    bSaveSettings = True
    If chk_signin.Checked = True Then
      chk_remember.Checked = True
    End If

    SaveSettings()
  End Sub

  Private Sub MainForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

  End Sub

  ''' <summary>
  ''' Builds the window region from three polygons: a rounded top cap spanning y 0 to 47, a 262-wide
  ''' rectangle from y 47 to 325, and a rounded bottom cap from y 325 to 377. The pieces meet only
  ''' along y = 47 and y = 325, so they join without overlapping.
  ''' </summary>
  Private Sub clip_sides()

    Dim path As New GraphicsPath()
    Dim startH As Integer = 0
    Dim topPolygon As Point() = New Point() { _
    New Point(0, 47 + startH), _
    New Point(0, 40 + startH), _
    New Point(1, 37 + startH), _
    New Point(2, 32 + startH), _
    New Point(3, 31 + startH), _
    New Point(4, 29 + startH), _
    New Point(5, 28 + startH), _
    New Point(6, 27 + startH), _
    New Point(7, 26 + startH), _
    New Point(8, 25 + startH), _
    New Point(9, 24 + startH), _
    New Point(10, 23 + startH), _
    New Point(11, 22 + startH), _
    New Point(12, 21 + startH), _
    New Point(14, 20 + startH), _
    New Point(15, 19 + startH), _
    New Point(17, 18 + startH), _
    New Point(19, 17 + startH), _
    New Point(20, 16 + startH), _
    New Point(23, 15 + startH), _
    New Point(25, 14 + startH), _
    New Point(27, 13 + startH), _
    New Point(30, 12 + startH), _
    New Point(33, 11 + startH), _
    New Point(36, 10 + startH), _
    New Point(39, 9 + startH), _
    New Point(42, 8 + startH), _
    New Point(46, 7 + startH), _
    New Point(50, 6 + startH), _
    New Point(55, 5 + startH), _
    New Point(61, 4 + startH), _
    New Point(67, 3 + startH), _
    New Point(76, 2 + startH), _
    New Point(88, 1 + startH), _
    New Point(104, 0 + startH), _
    New Point(156, 0 + startH), _
    New Point(172, 1 + startH), _
    New Point(182, 2 + startH), _
    New Point(193, 3 + startH), _
    New Point(199, 4 + startH), _
    New Point(205, 5 + startH), _
    New Point(210, 6 + startH), _
    New Point(214, 7 + startH), _
    New Point(218, 8 + startH), _
    New Point(221, 9 + startH), _
    New Point(224, 10 + startH), _
    New Point(228, 11 + startH), _
    New Point(230, 12 + startH), _
    New Point(233, 13 + startH), _
    New Point(236, 14 + startH), _
    New Point(238, 15 + startH), _
    New Point(240, 16 + startH), _
    New Point(242, 17 + startH), _
    New Point(243, 18 + startH), _
    New Point(245, 19 + startH), _
    New Point(247, 20 + startH), _
    New Point(248, 21 + startH), _
    New Point(250, 23 + startH), _
    New Point(252, 25 + startH), _
    New Point(254, 27 + startH), _
    New Point(255, 29 + startH), _
    New Point(256, 30 + startH), _
    New Point(257, 32 + startH), _
    New Point(258, 34 + startH), _
    New Point(259, 36 + startH), _
    New Point(260, 39 + startH), _
    New Point(261, 41 + startH), _
    New Point(261, 47 + startH)}

    ' 21 + 304 = 325, the y where the middle rectangle ends and the bottom cap begins; the cap's
    ' points run down to 325 + 52 = 377.
    startH = 21 + 304
    Dim bottomPolygon As Point() = New Point() { _
    New Point(0, 0 + startH), _
    New Point(261, 0 + startH), _
    New Point(261, 11 + startH), _
    New Point(260, 12 + startH), _
    New Point(259, 16 + startH), _
    New Point(258, 18 + startH), _
    New Point(257, 20 + startH), _
    New Point(256, 22 + startH), _
    New Point(255, 23 + startH), _
    New Point(253, 26 + startH), _
    New Point(251, 28 + startH), _
    New Point(249, 29 + startH), _
    New Point(247, 31 + startH), _
    New Point(246, 32 + startH), _
    New Point(244, 33 + startH), _
    New Point(243, 34 + startH), _
    New Point(241, 35 + startH), _
    New Point(239, 36 + startH), _
    New Point(237, 37 + startH), _
    New Point(235, 38 + startH), _
    New Point(232, 39 + startH), _
    New Point(229, 40 + startH), _
    New Point(227, 41 + startH), _
    New Point(223, 42 + startH), _
    New Point(220, 43 + startH), _
    New Point(217, 44 + startH), _
    New Point(213, 45 + startH), _
    New Point(209, 46 + startH), _
    New Point(202, 47 + startH), _
    New Point(197, 48 + startH), _
    New Point(190, 49 + startH), _
    New Point(179, 50 + startH), _
    New Point(169, 51 + startH), _
    New Point(164, 52 + startH), _
    New Point(92, 52 + startH), _
    New Point(82, 51 + startH), _
    New Point(70, 50 + startH), _
    New Point(62, 49 + startH), _
    New Point(57, 48 + startH), _
    New Point(51, 47 + startH), _
    New Point(48, 45 + startH), _
    New Point(44, 44 + startH), _
    New Point(40, 43 + startH), _
    New Point(37, 42 + startH), _
    New Point(33, 41 + startH), _
    New Point(31, 40 + startH), _
    New Point(28, 39 + startH), _
    New Point(25, 38 + startH), _
    New Point(23, 37 + startH), _
    New Point(21, 36 + startH), _
    New Point(19, 35 + startH), _
    New Point(18, 34 + startH), _
    New Point(16, 33 + startH), _
    New Point(14, 32 + startH), _
    New Point(13, 31 + startH), _
    New Point(12, 30 + startH), _
    New Point(11, 29 + startH), _
    New Point(10, 28 + startH), _
    New Point(9, 27 + startH), _
    New Point(8, 26 + startH), _
    New Point(7, 25 + startH), _
    New Point(6, 24 + startH), _
    New Point(5, 23 + startH), _
    New Point(4, 21 + startH), _
    New Point(3, 19 + startH), _
    New Point(2, 17 + startH), _
    New Point(1, 14 + startH), _
    New Point(0, 11 + startH), _
    New Point(0, 0 + startH)}


    Dim middlePolygon As Point() = New Point() { _
    New Point(0, 47), _
    New Point(0, startH), _
    New Point(262, startH), _
    New Point(262, 47)}

    ' Each AddPolygon call adds its own closed figure, so the three shapes are combined into one
    ' path.
    path.StartFigure()
    path.AddPolygon(topPolygon)
    path.AddPolygon(middlePolygon)
    path.AddPolygon(bottomPolygon)

    path.CloseFigure()

    ' The region limits both what is drawn and where the form receives mouse input.
    Me.Region = New Region(path)

  End Sub

  ''' <summary>
  ''' Records the offset so the form keeps the same grip point. Example: Top 100 and cursor Y 130
  ''' give mouseTop -30.
  ''' </summary>
  Private Sub MainForm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
    Me.Cursor = Cursors.NoMove2D 'Set the cursor shape
    mouseTop = Me.Top - Cursor.Position.Y ' Store cursor relative to form
    mouseLeft = Me.Left - Cursor.Position.X ' Store cursor relative to form
    moveFrm = -1 ' Set switch to move form
  End Sub

  Private Sub MainForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
    ' While dragging, the new position is the offset plus the cursor. Example: cursor Y 150 with
    ' mouseTop -30 sets Top to 120.
    If moveFrm = -1 Then ' Check mousedown
      Dim current_Y As Integer = Cursor.Position.Y ' Get cursor position
      Dim current_X As Integer = Cursor.Position.X ' Get cursor position
      Me.Top = mouseTop + current_Y ' Set new top
      Me.Left = mouseLeft + current_X ' Set new left
    End If
  End Sub

  ''' <summary>
  ''' Ends the drag started in MainForm_MouseDown.
  ''' </summary>
  Private Sub MainForm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
    Me.Cursor = Cursors.Default ' Restore the cursor
    moveFrm = 0 ' Release switch
  End Sub

  Private Sub closeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Minimizing raises Resize, which then hides the form and shows the tray icon.
  ''' </summary>
  Private Sub minButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles minButton.Click
    Me.WindowState = FormWindowState.Minimized
    Me.Text = "PAC"
  End Sub

  Private Sub minButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles minButton.MouseHover

  End Sub

  Private Sub minButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles minButton.MouseLeave

  End Sub

  Private Sub closeButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.MouseHover

  End Sub

  Private Sub closeButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.MouseLeave

  End Sub

  Private Sub backButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles backButton.Click
    web_browser.GoBack()
  End Sub

  Private Sub homeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles homeButton.Click
    Dim home_url As String
    home_url = "http://" & txt_server.Text & "/pac_user.htm"
    web_browser.Url = New Uri(home_url)
  End Sub

  ''' <summary>
  ''' Returns to the login controls and hides the three browser navigation buttons shown by
  ''' btn_login_Click.
  ''' </summary>
  Private Sub logoutButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles logoutButton.Click
    If bLoggedIn Then
      web_browser.Visible = False
      ShowLoginControls()
      bLoggedIn = False
    End If

    Me.backButton.Visible = False
    Me.homeButton.Visible = False
    Me.logoutButton.Visible = False

  End Sub

  ''' <summary>
  ''' Restores the form hidden by MainForm_Resize and removes the tray icon again.
  ''' </summary>
  Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
    Me.Show()
    Me.WindowState = FormWindowState.Normal
    NotifyIcon1.Visible = False
  End Sub

  ''' <summary>
  ''' On minimize the form is hidden entirely, so it can be brought back only by double-clicking the
  ''' tray icon.
  ''' </summary>
  Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    If FormWindowState.Minimized = Me.WindowState Then
      NotifyIcon1.Visible = True
      Me.Hide()

    End If
  End Sub

  Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  ''' <summary>
  ''' Toggles TopMost and keeps the menu check mark matching it.
  ''' </summary>
  Private Sub AlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTop.Click
    If Me.TopMost = True Then
      Me.TopMost = False
      AlwaysOnTop.Checked = False
    Else
      Me.TopMost = True
      AlwaysOnTop.Checked = True
    End If
  End Sub

  Private Sub ExitApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitApp.Click
    Me.Close()
  End Sub

End Class
