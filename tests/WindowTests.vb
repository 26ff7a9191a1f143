Imports System.IO

Public Class WindowTests
  Implements IDisposable

  ''' <summary>
  ''' xUnit creates a new instance for each test, so every test gets a freshly opened form that
  ''' Dispose closes.
  ''' </summary>
  Private ReadOnly form As MainForm = OpenForm()

  Public Sub Dispose() Implements IDisposable.Dispose
    form.Close()
  End Sub

  <Fact>
  Public Sub SkinFileInTheWorkingFolderIsTheBackground()
    ' Creates a random temporary folder containing Resources and returns the parent, which then
    ' holds Resources\pac.png as a 10×10 image.
    Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "Resources")).Parent.FullName
    Using skin As New Bitmap(10, 10)
      skin.Save(Path.Combine(folder, "Resources", "pac.png"))
    End Using
    Dim before As String = Directory.GetCurrentDirectory()
    ' The skin is looked up relative to the working folder when the form starts. Restoring the
    ' folder in Finally keeps later tests on the default background.
    Directory.SetCurrentDirectory(folder)
    Try
      Using skinned As MainForm = OpenForm()
        Assert.Equal(New Size(10, 10), skinned.BackgroundImage.Size)
      End Using
    Finally
      Directory.SetCurrentDirectory(before)
    End Try
  End Sub

  <Fact>
  Public Sub MinimizeHidesToTrayAndDoubleClickBringsBack()
    form.minButton.PerformClick()
    ' Hiding happens through the window manager, so WaitFor pumps events instead of asserting at
    ' once.
    Assert.True(WaitFor(Function() Not form.Visible))
    Assert.Equal(FormWindowState.Minimized, form.WindowState)
    Assert.True(form.NotifyIcon1.Visible)

    ' Mono maps the window again but leaves Visible False, so the window manager's state is asserted.
    Raise(form.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
    Assert.True(WaitFor(Function() form.WindowState = FormWindowState.Normal))
    Assert.False(form.NotifyIcon1.Visible)
  End Sub

  <Fact>
  Public Sub AlwaysOnTopTogglesWithItsCheckMark()
    form.AlwaysOnTop.PerformClick()
    Assert.True(form.TopMost)
    Assert.True(form.AlwaysOnTop.Checked)
    form.AlwaysOnTop.PerformClick()
    Assert.False(form.TopMost)
    Assert.False(form.AlwaysOnTop.Checked)
  End Sub

  <Fact>
  Public Sub ExitAndCloseButtonCloseTheWindow()
    form.ExitApp.PerformClick()
    Assert.True(form.IsDisposed)
    Dim other As MainForm = OpenForm()
    other.closeButton.PerformClick()
    Assert.True(other.IsDisposed)
  End Sub

  <Fact>
  Public Sub DraggingMovesTheWindowUntilRelease()
    Dim start As Point = form.Location
    Cursor.Position = New Point(100, 100)
    ' The window follows the cursor's screen movement, not the event coordinates. The cursor goes
    ' from (100,100) to (130,150), so the location shifts by (30,50). After release, moving to
    ' (200,200) leaves it unchanged.
    Raise(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
    Assert.Equal(Cursors.NoMove2D, form.Cursor)
    Cursor.Position = New Point(130, 150)
    Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 60, 0))
    Assert.Equal(New Point(start.X + 30, start.Y + 50), form.Location)

    Raise(form, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 40, 60, 0))
    Assert.Equal(Cursors.Default, form.Cursor)
    Cursor.Position = New Point(200, 200)
    Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 110, 110, 0))
    Assert.Equal(New Point(start.X + 30, start.Y + 50), form.Location)
  End Sub

End Class
