Imports System.Configuration
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>One test for each job of program3 (../shared/JOBS.md), then the rules they rest on.</summary>
Public Class JobTests

  ''' <summary>
  ''' StartProgram returns only after a window with the main form's title exists, so a non-empty
  ''' window id shows that starting the built program opens Form1 through My.Application.
  ''' </summary>
  <Fact>
  Sub Start_OpensTheMainWindowThroughMyApplication()
    Dim window As String = Nothing
    Using program = StartProgram(window)
      Assert.NotEqual("", window)
      Assert.False(program.HasExited)
      ' The program is still running here, and disposing the Process object does not end it, so it
      ' is killed explicitly.
      program.Kill()
    End Using
  End Sub

  <Fact>
  Sub EnterHwSystem_ShowsAProgramAndTheCountdown()
    ' The form is only shown, not entered, so the instructions can be checked before any student
    ' number is typed.
    Using form As New Form1
      form.Show()
      Assert.StartsWith("This tool will randomly display a test program.", form.Controls("txtInstr").Text)
      form.Controls("txtStntNum").Text = "123456"
      Button(form, 1).PerformClick()
      Assert.False(form.Controls("txtInstr").Visible)
      Assert.StartsWith("The world population reached 6 billion", form.Controls("Label14").Text)
      Assert.All(CodeBoxes(form), Sub(box) Assert.True(box.Visible AndAlso box.ReadOnly))
      ' Planted uses Single, so this fails unless exactly one code box differs from its text in
      ' Fixed.
      Assert.NotNull(Planted(form))
      Assert.Equal("Confirm", Button(form, 2).Text)
      Assert.False(Button(form, 1).Visible)
      ' The countdown lives in Label17 as "m:ss" and starts at five minutes.
      Assert.Equal("5:00", form.Controls("Label17").Text)
    End Using
  End Sub

  <Fact>
  Sub ChooseBox_TheRightOneIsEditableUntilLeft()
    ' Fresh forms are opened until each of the seven boxes in Fixed has held the mistake once, so
    ' the check runs once per box.
    ForEachPlantedBox(
      Sub(form, box)
        ' A click on the box that holds the mistake opens no message box, so Click returns an
        ' empty list.
        Assert.Empty(Click(box))
        Assert.False(box.ReadOnly, box.Name)
        Leave(box)
        Assert.True(box.ReadOnly, box.Name)
        ' Status is empty while TextBox8 is hidden, so this shows that no verdict has been given
        ' yet.
        Assert.Equal("", Status(form))
      End Sub)
  End Sub

  ''' <summary>Each code box, clicked twice where it holds no mistake, hints once, then ends the attempt.</summary>
  <Fact>
  Sub WrongBox_HintsOnceThenEndsTheAttemptAndTheCountdown()
    ' The forms stay open until the end so that their countdowns could still fire during the wait
    ' below.
    Dim forms As New List(Of Form1)
    Try
      For Each name In Fixed.Keys
        Dim form = Entered()
        ' The form is redrawn until another box holds the mistake, so the box under test is a
        ' wrong one.
        Do While Planted(form).Name = name
          form.Dispose()
          form = Entered()
        Loop
        forms.Add(form)
        Dim box = form.Controls(name)
        Assert.Equal({"Hint: This isn't where the error is. You still have 1 more chance."}, Click(box))
        Assert.True(box.Visible)
        Assert.Equal("", Status(form))

        ' The second wrong click ends the attempt: it counts one of five, hides the box, and
        ' offers Next Program and Quit Now.
        Assert.StartsWith("Hint: That was your last chance.", Click(box).Single())
        Assert.Equal("1 out of 5 attempts over.", Status(form).Trim())
        Assert.False(box.Visible)
        Assert.True(Button(form, 1).Visible)
        Assert.Equal("Next Program", Button(form, 1).Text)
        Assert.Equal("Quit Now", Button(form, 2).Text)
        ' At 0:00 any tick that still fired would time the attempt out and count it again, which
        ' the wait below would reveal.
        form.Controls("Label17").Text = "0:00"
      Next

      ' The countdowns stop with the attempts: no timeout may count one a second time.
      Dim until = DateTime.Now.AddSeconds(1.5)
      ' About 1.5 seconds of message pumping gives any Timer1 still enabled a chance to tick.
      Do While DateTime.Now < until
        Application.DoEvents()
      Loop
      For Each form In forms
        Assert.Equal("1 out of 5 attempts over.", Status(form).Trim())
      Next
    Finally
      ' Disposing in Finally keeps a failed assertion from leaving forms with live timers behind
      ' for later tests.
      forms.ForEach(Sub(form) form.Dispose())
    End Try

    ' A click on the right box first uses up the free warning.
    Using form = Entered()
      ' A click on the right box uses the free warning, so the single wrong click that follows
      ' ends the attempt.
      Click(Planted(form))
      Click(WrongBox(form))
      Assert.Equal("1 out of 5 attempts over.", Status(form).Trim())
    End Using
  End Sub

  <Fact>
  Sub Confirm_TheRightCorrectionIsCorrect()
    Using form = Entered()
      Dim box = Planted(form)
      Click(box)
      ' The correction is accepted despite the surrounding spaces and the upper case.
      box.Text = "  " & Fixed(box.Name).ToUpper() & " "
      Button(form, 2).PerformClick()
      Assert.Equal("CORRECT. ", Status(form))
      Assert.False(Button(form, 1).Visible)
      Assert.Equal("Quit Now", Button(form, 2).Text)
      Assert.True(box.ReadOnly)
      Assert.False(box.Visible)
    End Using
  End Sub

  ''' <summary>Each of the nine programs, known by its planted text, takes its corrections and no other.</summary>
  <Fact>
  Sub Confirm_EachProgramAcceptsItsCorrectionsOnly()
    Dim plantedTexts = {"p = p * 0.014", "year ++", ")   ", "p > 10;", "p < 10;", "{", "p = 6;", "result = 1999,", "p ++"}
    Dim alternates As New Dictionary(Of String, String) From {
      {"p = p * 0.014", "p += 0.014 * p"}, {"year ++", "result += 1"}, {"p ++", "result = result + 1"}}
    ' Each planted text with the answers still to try; Nothing stands for the fixed text.
    Dim pending = plantedTexts.ToDictionary(Function(text) text,
      Function(text) New List(Of String) From {Nothing, text}.Concat(If(alternates.ContainsKey(text), {alternates(text)}, {})).ToList())
    ' Each draw is random, so the loop is capped at 500 and stops once every list is empty; the
    ' final assertion fails if some program was drawn too rarely.
    For run = 1 To 500
      ' For example, a program with an alternate needs three draws: the fixed text, then its own
      ' planted text (expected INCORRECT), then the alternate.
      If pending.Values.All(Function(answers) answers.Count = 0) Then Exit For
      Using form = Entered()
        Dim box = Planted(form)
        Assert.Contains(box.Text, plantedTexts)
        Dim answers = pending(box.Text)
        If answers.Count = 0 Then Continue For
        Dim answer = If(answers(0), Fixed(box.Name))
        ' Only resubmitting the planted text unchanged is expected to be wrong; the fixed text and
        ' the alternates are expected to be right.
        Dim right = answer <> box.Text
        answers.RemoveAt(0)
        Click(box)
        box.Text = answer
        Button(form, 2).PerformClick()
        Assert.Equal(If(right, "CORRECT. ", "INCORRECT. 1 out of 5 attempts over. "), Status(form))
        ' Next Program (Button1) appears only after a wrong answer.
        Assert.Equal(Not right, Button(form, 1).Visible)
      End Using
    Next
    Assert.All(pending.Values, Sub(answers) Assert.Empty(answers))
  End Sub

  <Fact>
  Sub NextProgram_StartsAfreshButCarriesTheAttempts()
    Using form = Entered()
      Click(WrongBox(form))
      Tick(form, "5:00")
      ' Confirm with the planted text unchanged is wrong, so this ends the first attempt.
      Button(form, 2).PerformClick()
      Button(form, 1).PerformClick()
      Assert.Equal("5:00", form.Controls("Label17").Text)
      Assert.Equal("Confirm", Button(form, 2).Text)
      Assert.Equal("", Status(form))
      ' The free warning is available again in the new program, but the attempt count carries
      ' over, as the next verdict shows.
      Assert.Single(Click(WrongBox(form)))
      Assert.Equal("", Status(form))
      Button(form, 2).PerformClick()
      Assert.Equal("INCORRECT. 2 out of 5 attempts over. ", Status(form))
    End Using
  End Sub

  <Fact>
  Sub Countdown_CountsDownThenTimesOut()
    Using form = Entered()
      Assert.True(Timer1(form).Enabled)
      ' Each tick subtracts one second and borrows from the minutes, so 5:00 becomes 4:59, and
      ' 0:10 becomes 0:09 with two-digit seconds kept.
      Tick(form, "5:00")
      Assert.Equal("4:59", form.Controls("Label17").Text)
      Tick(form, "0:10")
      Assert.Equal("0:09", form.Controls("Label17").Text)
      Tick(form, "0:00")
      Assert.Equal("SORRY. Time is up.", Status(form))
      Assert.False(Timer1(form).Enabled)
      Assert.False(Planted(form).Visible)
      Assert.Equal("Next Program", Button(form, 1).Text)
      Assert.Equal("Quit Now", Button(form, 2).Text)
      ' Tick raises OnTick directly, so this checks that the next program's countdown can time out
      ' again.
      Button(form, 1).PerformClick()
      Tick(form, "0:00")
      Assert.Equal("SORRY. Time is up.", Status(form))
    End Using
  End Sub

  ''' <summary>The fifth attempt shows the results whichever way it ends.</summary>
  <Theory>
  <InlineData("confirm", "123457", "1", "20/100", "4")>
  <InlineData("wrong box", "abc123", "0", "0/100", "0")>
  <InlineData("timeout", "123456", "0", "0/100", "2")>
  Sub FinalScore_ShownAtTheFifthAttempt(way As String, studentNumber As String, correct As String, score As String, code As String)
    Using form = Entered(studentNumber)
      ' Four attempts are ended by timeout, so the fifth is the one under test with none correct
      ' so far.
      For attempt = 1 To 4
        Tick(form, "0:00")
        Button(form, 1).PerformClick()
      Next
      Assert.False(form.Controls("ListBox1").Visible)
      Select Case way
        Case "confirm"
          Dim box = Planted(form)
          box.Text = Fixed(box.Name)
          Button(form, 2).PerformClick()
        Case "wrong box"
          Click(WrongBox(form))
          Click(WrongBox(form))
        Case "timeout"
          Tick(form, "0:00")
      End Select
      Assert.True(form.Controls("Label16").Visible)
      ' The score is padded to six characters, so "0/100" gains one leading space; in the data one
      ' correct answer of five gives 20/100.
      Assert.Equal({"Total Attempts:       5", "Number Correct:       " & correct, "",
                    "FINAL SCORE:     " & score.PadLeft(6), "SECURITY CODE:        " & code},
                   CType(form.Controls("ListBox1"), ListBox).Items.Cast(Of String))
      Assert.False(Button(form, 1).Visible)
    End Using
  End Sub

  <Fact>
  Sub QuitNow_EndsAtOnceOrAfterTheScoreAndWarning()
    Dim window As String = Nothing
    Using program = StartProgram(window)
      ' Points are in Form1's designed client coordinates, and ClickAt scales them to the real
      ' window; this first run presses only this button and expects an immediate exit.
      ClickAt(window, 184, 404)
      Assert.True(program.WaitForExit(10000))
    End Using

    Using program = StartProgram(window)
      ClickAt(window, 72, 404)
      ClickAt(window, 184, 404)
      ClickAt(window, 184, 404)
      ' WindowNamed waits until the Warning window exists, and the program must still be running
      ' while it shows.
      Dim warning = WindowNamed("^Warning!$")
      Assert.False(program.HasExited)
      Xdotool("key --window " & warning & " Return")
      Assert.True(program.WaitForExit(10000))
    End Using
  End Sub

  <Fact>
  Sub Settings_SavedOnShutdownWhenSaveMySettingsOnExitIsSet()
    ' My.MyProject.Application is not public, so it is reached by reflection; the cast gives
    ' access to SaveMySettingsOnExit.
    Dim app = CType(GetType(Form1).Assembly.GetType("program3.My.MyProject").GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), WindowsFormsApplicationBase)
    Dim settings = CType(GetType(Form1).Assembly.GetType("program3.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
    Dim saves = 0
    ' SettingsSaving is raised by ApplicationSettingsBase.Save, so this counts the saves.
    AddHandler settings.SettingsSaving, Sub() saves += 1
    app.SaveMySettingsOnExit = False
    ' OnShutdown is invoked directly by reflection, so no real exit takes place.
    Raise(app, "OnShutdown")
    Assert.Equal(0, saves)
    app.SaveMySettingsOnExit = True
    Raise(app, "OnShutdown")
    Assert.Equal(1, saves)
  End Sub

  <Fact>
  Sub TrimInput_DropsOuterWhitespaceAndInnerSpacesOnly()
    Using form As New Form1
      Assert.Equal("p=p*1.014", form.trim_input(vbTab & " p = p * 1.014 " & vbCrLf))
      ' Only spaces are removed inside the text; the inner tab stays.
      Assert.Equal("a" & vbTab & "b", form.trim_input("a " & vbTab & " b"))
      Assert.Equal("", form.trim_input(""))
    End Using
  End Sub
End Class
