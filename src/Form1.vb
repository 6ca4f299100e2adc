''' <summary>
''' A timed quiz that shows one of nine variants of a short loop program, split across seven text
''' boxes, with one planted mistake in each variant; the user must click the faulty box, edit it and
''' confirm. Button1_Click picks a variant into np, fills the boxes through display_program and
''' starts a 5:00 countdown that Timer1_Tick decrements. The MouseClick handlers use np and the
''' click counter nt to decide whether a click is on the right box, and Button2_Click grades the
''' edited text against the answers accepted for that variant. Each round ends by a confirm, a
''' second click on a wrong box, or a timeout, and each of these adds one to attempts and hides the
''' boxes through screen_disappear. Once attempts reaches attemptsMax, or when Quit Now is pressed,
''' display_fnl_score lists the results.
''' </summary>
Public Class Form1
  ''' <summary>
  ''' Student number with spaces removed, read from txtStntNum in Button1_Click; display_fnl_score
  ''' uses it only to compute the security code digit.
  ''' </summary>
  Private sn As String = ""
  ''' <summary>
  ''' Selected variant, 1 to 9. It is set in Button1_Click and read by display_program, by
  ''' Button2_Click and by every MouseClick handler to know which box holds the mistake.
  ''' </summary>
  Private np As Integer
  ''' <summary>
  ''' Number of box clicks in the current round, reset to 0 for each new program. It counts clicks
  ''' on the right box too, so for np = 7 a click on TextBox1 (nt becomes 1) followed by a click on
  ''' TextBox2 ends the round without a hint.
  ''' </summary>
  Private nt As Integer = 0
  ''' <summary>
  ''' Rounds finished so far. It is a Double, so the score division in display_fnl_score is done in
  ''' floating point.
  ''' </summary>
  Private attempts As Double
  Private attemptsMax As Integer = 5
  Private numCorrect As Double = 0.0

  
  'Click this button to confirm the answer or quit
  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Dim answer As String = ""

    ' Stopping the countdown first keeps Timer1_Tick from ending the round a second time after it
    ' has been graded.
    Timer1.Enabled = False        'stop the timer 

    ' Once a round has ended the button reads "Quit Now"; End then terminates the application,
    ' after showing the score only if at least one round has finished.
    If Button2.Text = "Quit Now" Then
      If attempts > 0 Then
        'the user has made at least one attempt
        display_fnl_score()
        MsgBox("Make sure you save your results using 'Prnt Scrn' on the keyboard. Then hit 'OK'.", , "Warning!")
      End If
      End
    End If
    ' A confirm always uses up one attempt, whether the answer turns out right or wrong.
    attempts += 1
    'disable the text boxes
    TextBox1.ReadOnly = True
    TextBox2.ReadOnly = True
    TextBox3.ReadOnly = True
    TextBox4.ReadOnly = True
    TextBox5.ReadOnly = True
    TextBox6.ReadOnly = True
    TextBox7.ReadOnly = True
    TextBox8.Visible = True
    ' Next Program is offered only while attempts remain; the grading below hides it again on a
    ' correct answer.
    If attempts < attemptsMax Then
      Button1.Visible = True
      Button1.Text = "Next Program"
    End If
    Button2.Text = "Quit Now"

    screen_disappear()

    ' Each case reads the box where that variant's mistake sits, lowercases it and strips spaces,
    ' then compares it with exact strings. For example " P = p * 1.014 " becomes "p=p*1.014",
    ' which matches case 1; any other spelling, such as "p*=1.014", is marked incorrect.
    Select Case np
      Case 1
        answer = trim_input(TextBox6.Text.ToLower)          'check block if this is correct
        If answer = "p=p*1.014" Or answer = "p+=p*0.014" Or answer = "p=p+p*0.014" Or
           answer = "p=p*0.014+p" Or answer = "p=1.014*p" Or answer = "p+=0.014*p" Or
           answer = "p+=p*.014" Or answer = "p=p+p*.014" Or answer = "p=p*.014+p" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          ' With Next Program hidden, the only way on is Quit Now, which shows the score before
          ' the application ends.
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      Case 2
        answer = trim_input(TextBox4.Text.ToLower)          'check block if this is correct
        If answer = "result++" Or answer = "result=result+1" Or answer = "result+=1" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      Case 3
        answer = trim_input(TextBox5.Text.ToLower)
        If answer = "){" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      Case 4
        answer = trim_input(TextBox3.Text.ToLower)
        If answer = "p<=10;" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      ' Variants 4 and 5 plant different wrong operators in the same box, so both accept the same
      ' answer.
      Case 5
        answer = trim_input(TextBox3.Text.ToLower)
        If answer = "p<=10;" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      Case 6
        answer = trim_input(TextBox7.Text.ToLower)
        If answer = "(" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      Case 7
        answer = trim_input(TextBox1.Text.ToLower)
        If answer = "p=6," Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      Case 8
        answer = trim_input(TextBox2.Text.ToLower)
        If answer = "result=1999;" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If

      ' Variant 9 plants its mistake in the same box as variant 2, so the accepted answers are the
      ' same.
      Case 9
        answer = trim_input(TextBox4.Text.ToLower)
        If answer = "result++" Or answer = "result=result+1" Or answer = "result+=1" Then
          numCorrect += 1.0
          TextBox8.Text = "CORRECT. "
          Button1.Visible = False
        Else
          TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
        End If
    End Select
    ' The final score comes after the check, so it counts this answer.
    If attempts >= attemptsMax Then display_fnl_score()

  End Sub

  'click this button to select program
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Dim generatorVal As New Random

    ' Random.Next excludes its upper bound, so np is in 1 to 9, matching the cases in
    ' display_program and Button2_Click.
    np = generatorVal.Next(1, 10)

    Label14.Text = "The world population reached 6 billion people in 1999 and was growing at the rate of 1.4 Percent each year. Write a program to determine when the population will exceed 10 billion. "
    Label11.Visible = True
    Label12.Visible = True
    Label2.Visible = True
    TextBox1.Visible = True
    TextBox2.Visible = True
    TextBox3.Visible = True
    TextBox4.Visible = True
    TextBox5.Visible = True

    TextBox7.Visible = True
    TextBox6.Visible = True

    TextBox8.Visible = False
    ' All boxes start read-only; only a MouseClick handler unlocks one.
    TextBox1.ReadOnly = True
    TextBox2.ReadOnly = True
    TextBox3.ReadOnly = True
    TextBox4.ReadOnly = True
    TextBox6.ReadOnly = True
    TextBox5.ReadOnly = True
    TextBox7.ReadOnly = True

    ' The student number is read again on each new program, although its field is hidden after the
    ' first one.
    sn = trim_input(txtStntNum.Text)
    txtInstr.Visible = False
    lblStntNum.Visible = False
    txtStntNum.Visible = False
    Button2.Visible = True
    Button2.Text = "Confirm"
    Button1.Visible = False
    ' A fresh program starts with no clicks counted, so the user again gets one warning before a
    ' wrong box ends the round.
    nt = 0
    display_program()
    Timer1.Enabled = True
    Label17.Visible = True
    ' Timer1_Tick parses this label as one minute digit, a colon and two second digits, so this
    ' starting text must keep that form.
    Label17.Text = "5:00"
  End Sub

  'When the user leaves the text box area, disable it
  Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
    ' Re-locking on leave means a box can be edited only right after it has been clicked, which
    ' routes every edit through the click counting.
    TextBox1.ReadOnly = True
  End Sub
  Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
    TextBox2.ReadOnly = True
  End Sub
  Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
    TextBox3.ReadOnly = True
  End Sub
  Private Sub TextBox4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Leave
    TextBox4.ReadOnly = True
  End Sub
  Private Sub TextBox6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Leave
    TextBox6.ReadOnly = True
  End Sub
  Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
    TextBox5.ReadOnly = True
  End Sub
  Private Sub TextBox7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.Leave
    TextBox7.ReadOnly = True
  End Sub

  ''' <summary>
  ''' The first click unlocks the box. If this box holds the variant's mistake, the click is only
  ''' counted; otherwise the first click in the round (nt = 0) gives a warning, and any later wrong
  ''' click ends the round, counting it as an attempt and hiding the program.
  ''' </summary>
  Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseClick
    TextBox1.ReadOnly = False
    Select Case np
      Case 7
        nt += 1
      Case Else
        If nt = 0 Then
          MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
          nt += 1
        Else
          Timer1.Enabled = False
          attempts += 1
          MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
          TextBox8.Visible = True
          TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over. "
          If attempts < attemptsMax Then
            Button1.Visible = True
            Button1.Text = "Next Program"
          Else
            ' When this was the last allowed attempt, the score is shown at once instead of
            ' offering another program.
            display_fnl_score()
          End If
          Button2.Text = "Quit Now"
          screen_disappear()
        End If
    End Select
  End Sub
  ''' <summary>
  ''' Same logic as TextBox1_MouseClick; this box holds the mistake only in variant 8.
  ''' </summary>
  Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseClick
    TextBox2.ReadOnly = False
    Select Case np
      Case 8
        nt += 1
      Case Else
        If nt = 0 Then
          MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
          nt += 1
        Else
          Timer1.Enabled = False
          attempts += 1
          MsgBox("That was your last chance. Only 2 attempts allowed..", , "Hint")
          TextBox8.Visible = True
          TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."
          If attempts < attemptsMax Then
            Button1.Visible = True
            Button1.Text = "Next Program"
          Else
            display_fnl_score()
          End If
          Button2.Text = "Quit Now"
          screen_disappear()
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Same logic as TextBox1_MouseClick; this box holds the mistake in variants 4 and 5.
  ''' </summary>
  Private Sub TextBox3_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.MouseClick
    TextBox3.ReadOnly = False
    Select Case np
      Case 4, 5
        nt += 1
      Case Else
        If nt = 0 Then
          MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
          nt += 1
        Else
          Timer1.Enabled = False
          attempts += 1
          MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
          TextBox8.Visible = True
          TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."
          If attempts < attemptsMax Then
            Button1.Visible = True
            Button1.Text = "Next Program"
          Else
            display_fnl_score()
          End If
          Button2.Text = "Quit Now"
          screen_disappear()
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Same logic as TextBox1_MouseClick; this box holds the mistake in variants 2 and 9.
  ''' </summary>
  Private Sub TextBox4_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.MouseClick
    TextBox4.ReadOnly = False
    Select Case np
      Case 2, 9
        nt += 1
      Case Else
        If nt = 0 Then
          MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
          nt += 1
        Else
          Timer1.Enabled = False
          attempts += 1
          MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
          TextBox8.Visible = True
          TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."
          If attempts < attemptsMax Then
            Button1.Visible = True
            Button1.Text = "Next Program"
          Else
            display_fnl_score()
          End If
          Button2.Text = "Quit Now"
          screen_disappear()
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Same logic as TextBox1_MouseClick; this box holds the mistake only in variant 3.
  ''' </summary>
  Private Sub TextBox5_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.MouseClick
    TextBox5.ReadOnly = False
    Select Case np
      Case 3
        nt += 1
      Case Else
        If nt = 0 Then
          MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
          nt += 1
        Else
          Timer1.Enabled = False
          attempts += 1
          MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
          TextBox8.Visible = True
          TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."
          If attempts < attemptsMax Then
            Button1.Visible = True
            Button1.Text = "Next Program"
          Else
            display_fnl_score()
          End If
          Button2.Text = "Quit Now"
          screen_disappear()
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Same logic as TextBox1_MouseClick; this box holds the mistake only in variant 1.
  ''' </summary>
  Private Sub TextBox6_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.MouseClick
    TextBox6.ReadOnly = False
    Select Case np
      Case 1
        nt += 1
      Case Else
        If nt = 0 Then
          MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
          nt += 1
        Else
          Timer1.Enabled = False
          attempts += 1
          MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
          TextBox8.Visible = True
          TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."
          If attempts < attemptsMax Then
            Button1.Visible = True
            Button1.Text = "Next Program"
          Else
            display_fnl_score()
          End If
          Button2.Text = "Quit Now"
          screen_disappear()
        End If
    End Select
  End Sub

  ''' <summary>
  ''' Same logic as TextBox1_MouseClick; this box holds the mistake only in variant 6.
  ''' </summary>
  Private Sub TextBox7_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.MouseClick
    TextBox7.ReadOnly = False
    Select Case np
      Case 6
        nt += 1
      Case Else
        If nt = 0 Then
          MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
          nt += 1
        Else
          Timer1.Enabled = False
          attempts += 1
          MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
          TextBox8.Visible = True
          TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."
          If attempts < attemptsMax Then
            Button1.Visible = True
            Button1.Text = "Next Program"
          Else
            display_fnl_score()
          End If
          Button2.Text = "Quit Now"
          screen_disappear()
        End If
    End Select
  End Sub
  ''' <summary>
  ''' Hides the program boxes and their labels when a round ends, so no further clicks or edits
  ''' reach them; Button1_Click makes them visible again.
  ''' </summary>
  Private Sub screen_disappear()
    TextBox1.Visible = False
    TextBox2.Visible = False
    TextBox3.Visible = False
    TextBox4.Visible = False
    TextBox5.Visible = False
    TextBox6.Visible = False
    TextBox7.Visible = False
    Label11.Visible = False
    Label12.Visible = False
    Label2.Visible = False
  End Sub

  ''' <summary>
  ''' Trim drops leading and trailing whitespace of any kind, while the loop drops only inner space
  ''' characters, so an inner tab survives. For example "result ++ " becomes "result++", and an
  ''' empty input returns an empty string.
  ''' </summary>
  Function trim_input(ByVal str As String) As String
    'removes white spaces from the string by
    'iterating through it and appending each character that is not a whitespace 
    'into a new string
    Dim curChar As String = ""
    Dim newString As String = ""
    str = str.Trim()
    For i = 0 To str.Length - 1
      curChar = str.Substring(i, 1)
      If curChar <> " " Then
        newString &= curChar
      End If
    Next

    Return newString
  End Function
  Private Sub display_fnl_score()
    ' Left-aligns the label in 17 characters and right-aligns the value in 6.
    Dim report_format As String = "{0,-17}{1,6}"

    Label16.Visible = True
    ListBox1.Visible = True
    ListBox1.Items.Clear()
    ListBox1.Items.Add(String.Format(report_format, "Total Attempts: ", attempts))
    ListBox1.Items.Add(String.Format(report_format, "Number Correct: ", numCorrect))
    ListBox1.Items.Add("")
    ' The score is the share of finished rounds answered correctly, rounded by CInt: 2 correct out
    ' of 3 attempts gives 66.67, shown as 67/100. Every caller either adds to attempts or checks
    ' that it is above zero first, so this never divides by zero.
    ListBox1.Items.Add(String.Format(report_format, "FINAL SCORE: ", CInt(numCorrect / attempts * 100) & "/100"))
    ' Val reads the leading number of sn, or 0 if there is none. Multiplication binds tighter than
    ' Mod, so "1234" gives 2468 Mod 10 = 8.
    ListBox1.Items.Add(String.Format(report_format, "SECURITY CODE: ", "" & 2 * Val(sn) Mod 10))
  End Sub

  'Pick a test to display
  Private Sub display_program()

    ' Every variant fills all seven boxes with the same loop fragments except one box, and that
    ' box is the one the matching MouseClick handler accepts and Button2_Click grades.
    Select Case np
      ' Variant 1 drops the "1." from the growth factor in TextBox6.
      Case 1
        TextBox7.Text = "("
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p <= 10;"
        TextBox4.Text = "result ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 0.014"
      Case 2 'should be result++ here but is changed to year ++
        TextBox7.Text = "("
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p <= 10;"
        TextBox4.Text = "year ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 1.014"
      Case 3       'missing {
        TextBox7.Text = "("
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p <= 10;"
        TextBox4.Text = "result ++"
        TextBox5.Text = ")   "
        TextBox6.Text = "p = p * 1.014"
      Case 4 'should  be <= not >
        TextBox7.Text = "("
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p > 10;"
        TextBox4.Text = "result ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 1.014"
      Case 5   'should  be <= not <
        TextBox7.Text = "("
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p < 10;"
        TextBox4.Text = "result ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 1.014"
      ' Variant 6 puts a brace in TextBox7 where the others show an opening parenthesis.
      Case 6
        TextBox7.Text = "{"
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p <= 10;"
        TextBox4.Text = "result ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 1.014"
      ' Variant 7 ends TextBox1 with a semicolon instead of the comma the grader expects.
      Case 7
        TextBox7.Text = "("
        TextBox1.Text = "p = 6;"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p <= 10;"
        TextBox4.Text = "result ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 1.014"
      ' Variant 8 ends TextBox2 with a comma instead of a semicolon.
      Case 8
        TextBox7.Text = "("
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999,"
        TextBox3.Text = "p <= 10;"
        TextBox4.Text = "result ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 1.014"
      Case 9 'should be result++
        TextBox7.Text = "("
        TextBox1.Text = "p = 6,"
        TextBox2.Text = "result = 1999;"
        TextBox3.Text = "p <= 10;"
        TextBox4.Text = "p ++"
        TextBox5.Text = ")   {"
        TextBox6.Text = "p = p * 1.014"
    End Select
  End Sub

  'counts down timer. If timer = 0:00 then user looses.
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    'counts down the timer
    Dim len As Integer = 0
    Dim seconds As Integer = 0
    Dim min As Integer = 0

    ' The last two characters are the seconds and the first character the minutes, so only
    ' single-digit minutes parse correctly.
    len = Label17.Text.Length
    seconds = CInt(Label17.Text.Substring(len - 2, 2))
    min = CInt(Label17.Text.Substring(0, 1))

    ' Adding 59 and taking Mod 60 subtracts one second with wrap-around. From 5:00 the seconds go
    ' 0 to 59, so the minutes drop to 4 and the label reads 4:59.
    seconds += 59
    seconds = seconds Mod 60
    If seconds = 59 Then min -= 1

    ' From 0:00 the seconds wrap to 59 and the minutes drop to -1, so the round ends on the tick
    ' after 0:00 is shown.
    If min < 0 Then       'time is up
      Timer1.Enabled = False
      attempts += 1
      ' When this was the last attempt, the score list is shown in place of the time-up message.
      If attempts < attemptsMax Then
        Button1.Visible = True
        Button1.Text = "Next Program"
        TextBox8.Visible = True
        TextBox8.Text = "SORRY. Time is up."
      Else
        display_fnl_score()
      End If
      Button2.Text = "Quit Now"
      screen_disappear()
    ElseIf seconds < 10 Then
      Label17.Text = min & ":0" & seconds
    Else
      Label17.Text = min & ":" & seconds
    End If

  End Sub

  Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' These instructions stay on screen until the first program starts, when Button1_Click hides
    ' txtInstr.
    txtInstr.Text = "This tool will randomly display a test program. " &
      "Each program contains ONE and only ONE mistake. You are required to identify the mistake and correct it." & vbCrLf & vbCrLf &
      "Click on a textbox to enable it and apply a change in it. If you click the incorrect textbox, you will be allowed one more attempt to identify the correct textbox and apply the change in it." & vbCrLf & vbCrLf &
      "Once you are sure you have entered the correct answer, click the ‘Confirm’ button. If the answer is incorrect, you will be given another test program to try. However, you will only be allowed a maximum of 5 separate attempts. If the answer is right, your score will be printed out and the program will quit."
  End Sub

  Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

  End Sub
End Class
