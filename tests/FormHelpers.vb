Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Opens MainForm as the program does and clicks its controls as a user would.
Public Module FormHelpers

  Public ReadOnly ConfigFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "pac_config.xml")

  Public Function OpenForm() As MainForm
    Dim form As New MainForm()
    form.Show()
    Application.DoEvents()
    Return form
  End Function

  ' Calls a component's hidden On<Event> method, as a mouse click or drag would.
  Public Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal e As EventArgs)
    Dim m As MethodInfo = target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance)
    m.Invoke(target, New Object() {e})
  End Sub

  ' Lets the window manager answer: pumps events until the condition holds, for five seconds at most.
  Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
    Dim deadline As Date = Date.Now.AddSeconds(5)
    Do Until condition() OrElse Date.Now > deadline
      Application.DoEvents()
      Threading.Thread.Sleep(20)
    Loop
    Return condition()
  End Function

  Public Function Field(ByVal form As MainForm, ByVal name As String) As Object
    Return GetType(MainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
  End Function

End Module
