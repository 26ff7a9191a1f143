<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
    Me.main_menu = New System.Windows.Forms.MenuStrip()
    Me.PACToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.LogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.FestiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.AboutPACToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.web_browser = New System.Windows.Forms.WebBrowser()
    Me.lbl_server = New System.Windows.Forms.Label()
    Me.txt_server = New System.Windows.Forms.TextBox()
    Me.lbl_username = New System.Windows.Forms.Label()
    Me.lbl_password = New System.Windows.Forms.Label()
    Me.txt_username = New System.Windows.Forms.TextBox()
    Me.txt_password = New System.Windows.Forms.TextBox()
    Me.chk_remember = New System.Windows.Forms.CheckBox()
    Me.chk_signin = New System.Windows.Forms.CheckBox()
    Me.btn_login = New System.Windows.Forms.Button()
    Me.minButton = New System.Windows.Forms.Button()
    Me.closeButton = New System.Windows.Forms.Button()
    Me.backButton = New System.Windows.Forms.Button()
    Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
    Me.homeButton = New System.Windows.Forms.Button()
    Me.logoutButton = New System.Windows.Forms.Button()
    Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.AlwaysOnTop = New System.Windows.Forms.ToolStripMenuItem()
    Me.ExitApp = New System.Windows.Forms.ToolStripMenuItem()
    Me.main_menu.SuspendLayout()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'main_menu
    '
    Me.main_menu.BackColor = System.Drawing.Color.LightSkyBlue
    Me.main_menu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
    Me.main_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PACToolStripMenuItem, Me.ThemeToolStripMenuItem, Me.AboutToolStripMenuItem})
    Me.main_menu.Location = New System.Drawing.Point(0, 0)
    Me.main_menu.Name = "main_menu"
    Me.main_menu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
    Me.main_menu.Size = New System.Drawing.Size(264, 24)
    Me.main_menu.TabIndex = 2
    Me.main_menu.Visible = False
    '
    'PACToolStripMenuItem
    '
    Me.PACToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesToolStripMenuItem, Me.LogoutToolStripMenuItem, Me.ExitToolStripMenuItem})
    Me.PACToolStripMenuItem.Name = "PACToolStripMenuItem"
    Me.PACToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
    Me.PACToolStripMenuItem.Text = "PAC"
    '
    'PreferencesToolStripMenuItem
    '
    Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
    Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
    Me.PreferencesToolStripMenuItem.Text = "Preferences"
    '
    'LogoutToolStripMenuItem
    '
    Me.LogoutToolStripMenuItem.Name = "LogoutToolStripMenuItem"
    Me.LogoutToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
    Me.LogoutToolStripMenuItem.Text = "LogOut"
    '
    'ExitToolStripMenuItem
    '
    Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
    Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
    Me.ExitToolStripMenuItem.Text = "Exit"
    '
    'ThemeToolStripMenuItem
    '
    Me.ThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlueToolStripMenuItem, Me.FestiveToolStripMenuItem})
    Me.ThemeToolStripMenuItem.Name = "ThemeToolStripMenuItem"
    Me.ThemeToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
    Me.ThemeToolStripMenuItem.Text = "Theme"
    '
    'BlueToolStripMenuItem
    '
    Me.BlueToolStripMenuItem.Name = "BlueToolStripMenuItem"
    Me.BlueToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
    Me.BlueToolStripMenuItem.Text = "Blue"
    '
    'FestiveToolStripMenuItem
    '
    Me.FestiveToolStripMenuItem.Name = "FestiveToolStripMenuItem"
    Me.FestiveToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
    Me.FestiveToolStripMenuItem.Text = "festive"
    '
    'AboutToolStripMenuItem
    '
    Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.AboutPACToolStripMenuItem})
    Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
    Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
    Me.AboutToolStripMenuItem.Text = "About"
    '
    'HelpToolStripMenuItem
    '
    Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
    Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
    Me.HelpToolStripMenuItem.Text = "Help"
    '
    'AboutPACToolStripMenuItem
    '
    Me.AboutPACToolStripMenuItem.Name = "AboutPACToolStripMenuItem"
    Me.AboutPACToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
    Me.AboutPACToolStripMenuItem.Text = "About PAC"
    '
    'web_browser
    '
    Me.web_browser.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.web_browser.Location = New System.Drawing.Point(10, 49)
    Me.web_browser.Margin = New System.Windows.Forms.Padding(0)
    Me.web_browser.MinimumSize = New System.Drawing.Size(20, 20)
    Me.web_browser.Name = "web_browser"
    Me.web_browser.ScrollBarsEnabled = False
    Me.web_browser.Size = New System.Drawing.Size(240, 290)
    Me.web_browser.TabIndex = 11
    Me.web_browser.Visible = False
    '
    'lbl_server
    '
    Me.lbl_server.AutoSize = True
    Me.lbl_server.BackColor = System.Drawing.Color.Transparent
    Me.lbl_server.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_server.ForeColor = System.Drawing.Color.Transparent
    Me.lbl_server.Location = New System.Drawing.Point(37, 164)
    Me.lbl_server.Name = "lbl_server"
    Me.lbl_server.Size = New System.Drawing.Size(118, 18)
    Me.lbl_server.TabIndex = 7
    Me.lbl_server.Text = "PBX Address[:Port]"
    '
    'txt_server
    '
    Me.txt_server.Location = New System.Drawing.Point(36, 181)
    Me.txt_server.Name = "txt_server"
    Me.txt_server.Size = New System.Drawing.Size(149, 20)
    Me.txt_server.TabIndex = 2
    Me.ToolTip.SetToolTip(Me.txt_server, "PBX IP/Domain, Port if other than 80")
    '
    'lbl_username
    '
    Me.lbl_username.AutoSize = True
    Me.lbl_username.BackColor = System.Drawing.Color.Transparent
    Me.lbl_username.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_username.ForeColor = System.Drawing.Color.Transparent
    Me.lbl_username.Location = New System.Drawing.Point(37, 50)
    Me.lbl_username.Name = "lbl_username"
    Me.lbl_username.Size = New System.Drawing.Size(71, 18)
    Me.lbl_username.TabIndex = 0
    Me.lbl_username.Text = "User Name"
    '
    'lbl_password
    '
    Me.lbl_password.AutoSize = True
    Me.lbl_password.BackColor = System.Drawing.Color.Transparent
    Me.lbl_password.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_password.ForeColor = System.Drawing.Color.Transparent
    Me.lbl_password.Location = New System.Drawing.Point(37, 104)
    Me.lbl_password.Name = "lbl_password"
    Me.lbl_password.Size = New System.Drawing.Size(62, 18)
    Me.lbl_password.TabIndex = 1
    Me.lbl_password.Text = "Password"
    '
    'txt_username
    '
    Me.txt_username.Location = New System.Drawing.Point(37, 70)
    Me.txt_username.Name = "txt_username"
    Me.txt_username.Size = New System.Drawing.Size(149, 20)
    Me.txt_username.TabIndex = 0
    Me.ToolTip.SetToolTip(Me.txt_username, "Enter the user name")
    '
    'txt_password
    '
    Me.txt_password.Location = New System.Drawing.Point(37, 121)
    Me.txt_password.Name = "txt_password"
    Me.txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.txt_password.Size = New System.Drawing.Size(149, 20)
    Me.txt_password.TabIndex = 1
    Me.ToolTip.SetToolTip(Me.txt_password, "Enter the password")
    '
    'chk_remember
    '
    Me.chk_remember.AutoSize = True
    Me.chk_remember.BackColor = System.Drawing.Color.Transparent
    Me.chk_remember.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chk_remember.ForeColor = System.Drawing.Color.Transparent
    Me.chk_remember.Location = New System.Drawing.Point(36, 258)
    Me.chk_remember.Name = "chk_remember"
    Me.chk_remember.Size = New System.Drawing.Size(188, 20)
    Me.chk_remember.TabIndex = 4
    Me.chk_remember.Text = "Remember User Name, Password"
    Me.ToolTip.SetToolTip(Me.chk_remember, "PAC remebers the user name and password")
    Me.chk_remember.UseVisualStyleBackColor = False
    '
    'chk_signin
    '
    Me.chk_signin.AutoSize = True
    Me.chk_signin.BackColor = System.Drawing.Color.Transparent
    Me.chk_signin.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chk_signin.ForeColor = System.Drawing.Color.Transparent
    Me.chk_signin.Location = New System.Drawing.Point(37, 219)
    Me.chk_signin.Name = "chk_signin"
    Me.chk_signin.Size = New System.Drawing.Size(129, 20)
    Me.chk_signin.TabIndex = 3
    Me.chk_signin.Text = "Sign in automatically"
    Me.ToolTip.SetToolTip(Me.chk_signin, "If this is checked, PAC will automatically login next time")
    Me.chk_signin.UseVisualStyleBackColor = False
    '
    'btn_login
    '
    Me.btn_login.BackColor = System.Drawing.SystemColors.Control
    Me.btn_login.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btn_login.ForeColor = System.Drawing.Color.Black
    Me.btn_login.Location = New System.Drawing.Point(81, 293)
    Me.btn_login.Name = "btn_login"
    Me.btn_login.Size = New System.Drawing.Size(90, 29)
    Me.btn_login.TabIndex = 5
    Me.btn_login.Text = "Login"
    Me.ToolTip.SetToolTip(Me.btn_login, "Login")
    Me.btn_login.UseVisualStyleBackColor = False
    '
    'minButton
    '
    Me.minButton.BackColor = System.Drawing.Color.Transparent
    Me.minButton.BackgroundImage = Global.pacv3.My.Resources.Resources.pac_min_hover
    Me.minButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.minButton.FlatAppearance.BorderSize = 0
    Me.minButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.minButton.Location = New System.Drawing.Point(195, 25)
    Me.minButton.Name = "minButton"
    Me.minButton.Size = New System.Drawing.Size(21, 20)
    Me.minButton.TabIndex = 14
    Me.ToolTip.SetToolTip(Me.minButton, "minimize")
    Me.minButton.UseVisualStyleBackColor = False
    '
    'closeButton
    '
    Me.closeButton.BackColor = System.Drawing.Color.Transparent
    Me.closeButton.BackgroundImage = Global.pacv3.My.Resources.Resources.pac_close_hover
    Me.closeButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.closeButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Desktop
    Me.closeButton.FlatAppearance.BorderSize = 0
    Me.closeButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.closeButton.Location = New System.Drawing.Point(216, 25)
    Me.closeButton.Name = "closeButton"
    Me.closeButton.Size = New System.Drawing.Size(21, 20)
    Me.closeButton.TabIndex = 15
    Me.ToolTip.SetToolTip(Me.closeButton, "close")
    Me.closeButton.UseVisualStyleBackColor = False
    '
    'backButton
    '
    Me.backButton.BackColor = System.Drawing.Color.Transparent
    Me.backButton.BackgroundImage = Global.pacv3.My.Resources.Resources.pac_back
    Me.backButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.backButton.FlatAppearance.BorderSize = 0
    Me.backButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.backButton.Location = New System.Drawing.Point(90, 344)
    Me.backButton.Name = "backButton"
    Me.backButton.Size = New System.Drawing.Size(21, 20)
    Me.backButton.TabIndex = 16
    Me.ToolTip.SetToolTip(Me.backButton, "Back")
    Me.backButton.UseVisualStyleBackColor = False
    Me.backButton.Visible = False
    '
    'homeButton
    '
    Me.homeButton.BackColor = System.Drawing.Color.Transparent
    Me.homeButton.BackgroundImage = Global.pacv3.My.Resources.Resources.pac_home
    Me.homeButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.homeButton.FlatAppearance.BorderSize = 0
    Me.homeButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.homeButton.Location = New System.Drawing.Point(123, 342)
    Me.homeButton.Name = "homeButton"
    Me.homeButton.Size = New System.Drawing.Size(21, 20)
    Me.homeButton.TabIndex = 17
    Me.ToolTip.SetToolTip(Me.homeButton, "Home")
    Me.homeButton.UseVisualStyleBackColor = False
    Me.homeButton.Visible = False
    '
    'logoutButton
    '
    Me.logoutButton.BackColor = System.Drawing.Color.Transparent
    Me.logoutButton.BackgroundImage = Global.pacv3.My.Resources.Resources.pac_logout
    Me.logoutButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.logoutButton.FlatAppearance.BorderSize = 0
    Me.logoutButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.logoutButton.Location = New System.Drawing.Point(159, 343)
    Me.logoutButton.Name = "logoutButton"
    Me.logoutButton.Size = New System.Drawing.Size(24, 20)
    Me.logoutButton.TabIndex = 18
    Me.ToolTip.SetToolTip(Me.logoutButton, "Logout")
    Me.logoutButton.UseVisualStyleBackColor = False
    Me.logoutButton.Visible = False
    '
    'NotifyIcon1
    '
    Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
    Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
    Me.NotifyIcon1.Text = "NotifyIcon1"
    Me.NotifyIcon1.Visible = True
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysOnTop, Me.ExitApp})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(155, 48)
    '
    'AlwaysOnTop
    '
    Me.AlwaysOnTop.Name = "AlwaysOnTop"
    Me.AlwaysOnTop.Size = New System.Drawing.Size(154, 22)
    Me.AlwaysOnTop.Text = "Always On Top"
    '
    'ExitApp
    '
    Me.ExitApp.Name = "ExitApp"
    Me.ExitApp.Size = New System.Drawing.Size(154, 22)
    Me.ExitApp.Text = "Exit"
    '
    'MainForm
    '
    Me.AcceptButton = Me.btn_login
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.ClientSize = New System.Drawing.Size(262, 381)
    Me.ControlBox = False
    Me.Controls.Add(Me.logoutButton)
    Me.Controls.Add(Me.homeButton)
    Me.Controls.Add(Me.backButton)
    Me.Controls.Add(Me.closeButton)
    Me.Controls.Add(Me.minButton)
    Me.Controls.Add(Me.txt_password)
    Me.Controls.Add(Me.lbl_password)
    Me.Controls.Add(Me.txt_server)
    Me.Controls.Add(Me.lbl_server)
    Me.Controls.Add(Me.lbl_username)
    Me.Controls.Add(Me.txt_username)
    Me.Controls.Add(Me.btn_login)
    Me.Controls.Add(Me.chk_remember)
    Me.Controls.Add(Me.chk_signin)
    Me.Controls.Add(Me.web_browser)
    Me.Controls.Add(Me.main_menu)
    Me.DoubleBuffered = True
    Me.ForeColor = System.Drawing.Color.Transparent
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MainMenuStrip = Me.main_menu
    Me.MinimumSize = New System.Drawing.Size(100, 100)
    Me.Name = "MainForm"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.main_menu.ResumeLayout(False)
    Me.main_menu.PerformLayout()
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents main_menu As System.Windows.Forms.MenuStrip
  Friend WithEvents PACToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AboutPACToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents txt_password As System.Windows.Forms.TextBox
  Friend WithEvents txt_username As System.Windows.Forms.TextBox
  Friend WithEvents lbl_password As System.Windows.Forms.Label
  Friend WithEvents lbl_username As System.Windows.Forms.Label
  Friend WithEvents btn_login As System.Windows.Forms.Button
  Friend WithEvents chk_remember As System.Windows.Forms.CheckBox
  Friend WithEvents chk_signin As System.Windows.Forms.CheckBox
  Friend WithEvents LogoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents txt_server As System.Windows.Forms.TextBox
  Friend WithEvents lbl_server As System.Windows.Forms.Label
  Friend WithEvents web_browser As System.Windows.Forms.WebBrowser
  Friend WithEvents ThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents FestiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents minButton As System.Windows.Forms.Button
  Friend WithEvents closeButton As System.Windows.Forms.Button
  Friend WithEvents backButton As System.Windows.Forms.Button
  Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
  Friend WithEvents homeButton As System.Windows.Forms.Button
  Friend WithEvents logoutButton As System.Windows.Forms.Button
  Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents AlwaysOnTop As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ExitApp As System.Windows.Forms.ToolStripMenuItem

End Class
