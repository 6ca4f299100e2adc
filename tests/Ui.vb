Imports System.Diagnostics
Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user does: its own events are raised on the real controls, so the form's
''' Handles clauses run, and what the user sees is read back from the controls.
''' </summary>
Module Ui
  ''' <summary>What each code box holds where it has no mistake; the box that differs holds it.</summary>
  Public ReadOnly Fixed As New Dictionary(Of String, String) From {
    {"TextBox7", "("}, {"TextBox1", "p = 6,"}, {"TextBox2", "result = 1999;"}, {"TextBox3", "p <= 10;"},
    {"TextBox4", "result ++"}, {"TextBox5", ")   {"}, {"TextBox6", "p = p * 1.014"}}

  ''' <summary>Shows a new Form1, enters the student number and clicks "Enter HW System".</summary>
  Function Entered(Optional studentNumber As String = "123456") As Form1
    Dim form As New Form1
    form.Show()
    Application.DoEvents()
    form.Controls("txtStntNum").Text = studentNumber
    Button(form, 1).PerformClick()
    Return form
  End Function

  ''' <summary>Opens programs until each code box has held the mistake once, and checks each such one.</summary>
  Sub ForEachPlantedBox(check As Action(Of Form1, TextBox))
    Dim seen As New HashSet(Of String)
    For run = 1 To 500
      If seen.Count = Fixed.Count Then Return
      Using form = Entered()
        If seen.Add(Planted(form).Name) Then check(form, Planted(form))
      End Using
    Next
    Assert.Equal(Fixed.Count, seen.Count)
  End Sub

  Function Button(form As Form, n As Integer) As Button
    Return CType(form.Controls("Button" & n), Button)
  End Function

  Function CodeBoxes(form As Form) As IEnumerable(Of TextBox)
    Return form.Controls.OfType(Of TextBox).Where(Function(box) Fixed.ContainsKey(box.Name))
  End Function

  Function Planted(form As Form) As TextBox
    Return CodeBoxes(form).Single(Function(box) box.Text <> Fixed(box.Name))
  End Function

  Function WrongBox(form As Form) As TextBox
    Return CodeBoxes(form).First(Function(box) box.Text = Fixed(box.Name))
  End Function

  Function Status(form As Form) As String
    Return If(form.Controls("TextBox8").Visible, form.Controls("TextBox8").Text, "")
  End Function

  Sub Leave(box As Control)
    Raise(box, "OnLeave", EventArgs.Empty)
  End Sub

  ''' <summary>Sets the countdown to the given "m:ss" and raises one tick of Timer1.</summary>
  Sub Tick(form As Form, countdown As String)
    form.Controls("Label17").Text = countdown
    Raise(Timer1(form), "OnTick", EventArgs.Empty)
  End Sub

  Function Timer1(form As Form) As Timer
    Return CType(form.GetType().GetProperty("Timer1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Timer)
  End Function

  Sub Raise(target As Object, method As String, ParamArray args() As Object)
    target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
  End Sub

  ''' <summary>
  ''' Clicks the box and presses OK on each message box that the click opens, as a user would.
  ''' Returns each one as "caption: text" (msgbox_text is where Mono's message box keeps its text).
  ''' </summary>
  Function Click(box As Control) As List(Of String)
    Dim seen As New List(Of String)
    Using presser As New Timer With {.Interval = 50}
      AddHandler presser.Tick,
        Sub()
          For Each shown In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is Form1).ToList()
            seen.Add(shown.Text & ": " & CStr(shown.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(shown)))
            shown.Controls.OfType(Of Button).First().PerformClick()
          Next
        End Sub
      presser.Start()
      Raise(box, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Using
    Return seen
  End Function

  ''' <summary>Starts the built program3.exe the way the README does and waits for its window.</summary>
  Function StartProgram(ByRef window As String) As Process
    Application.DoEvents() ' takes this process's closed forms off the display first
    Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "program3.exe")
    Dim program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
    window = WindowNamed("^Program 3 \(Jane Smith\)$")
    Return program
  End Function

  ''' <summary>Waits for a window whose name fits the pattern and returns its id.</summary>
  Function WindowNamed(pattern As String) As String
    Return Xdotool("search --sync --name """ & pattern & """").Split(CChar(vbLf)).First()
  End Function

  ''' <summary>
  ''' Clicks the window at a point of Form1's designed client area (573 x 468), scaled to the
  ''' size that the window has on this display.
  ''' </summary>
  Sub ClickAt(window As String, x As Integer, y As Integer)
    Dim size = Xdotool("getwindowgeometry " & window).Split(" "c).Last().Split("x"c)
    Xdotool($"mousemove --window {window} {x * CInt(size(0)) \ 573} {y * CInt(size(1)) \ 468} click 1")
  End Sub

  ''' <summary>Runs xdotool against the test's display, giving up after 30 seconds.</summary>
  Function Xdotool(args As String) As String
    Dim run = Process.Start(New ProcessStartInfo("timeout", "30 xdotool " & args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
    Dim output = run.StandardOutput.ReadToEnd()
    run.WaitForExit()
    Return output.Trim()
  End Function
End Module
