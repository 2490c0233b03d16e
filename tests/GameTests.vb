''' <summary>
''' What a player does, through the program's own start: frmMain's default instance with its two
''' dialogs answered as a person would.
''' </summary>
Public Class GameTests

    ''' <summary>
    ''' A first start: FirstStart removes every saved setting, so the trial dialog counts the full
    ''' trial, and Choose asks for 4 buttons and 3 right answers, which the car takes as its
    ''' RequiredScore.
    ''' </summary>
    <Fact>
    Sub StartShowsTheTrialThenTheSettingsThenAPageWhoseWordNamesTheRightPicture()
        OnUiThread(Sub()
                       FirstStart()
                       Dim days As String = Nothing
                       ' StartGame's steps are used in the order the dialogs open: first the trial
                       ' dialog, whose label is read before Cancel goes on with the trial, then
                       ' the settings dialog.
                       Dim frm = StartGame(Answer(Of frmAbout)(Sub(f)
                                                                   days = f.LabelTrial1.Text
                                                                   f.cmdCancel.PerformClick()
                                                               End Sub), Choose("4", 3))
                       Assert.Equal("You have 7 days left of your free trial", days)
                       Assert.Equal(4, Buttons(frm).Count)
                       Assert.Equal(3, frm.CtlCar1.RequiredScore)
                       Dim right = Buttons(frm).Single(Function(b) b.IsCorrect)
                       ' The page's word with .png added names a file in the images folder beside
                       ' the program, and a pixel of that file is compared with one inside the
                       ' right button's picture.
                       Dim file = IO.Path.Combine(Application.StartupPath, "images", frm.LabelTitle.Text & ".png")
                       Assert.Equal(New Bitmap(file).GetPixel(0, 0), right.Image.GetPixel(9, 9))
                       frm.Dispose()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Three steps for one dialog: the wrong code and OK, then CloseMessage for the refusal box,
    ''' then the same frmAbout, still open, which Cancel closes before the settings dialog comes.
    ''' </summary>
    <Fact>
    Sub AWrongRegistrationCodeIsRefusedAndNotStored()
        OnUiThread(Sub()
                       FirstStart()
                       Dim stillOpen As Boolean
                       StartGame(Answer(Of frmAbout)(Sub(f)
                                                         f.TextBox1.Text = "not the code"
                                                         f.cmdOK.PerformClick()
                                                     End Sub),
                                 AddressOf CloseMessage,
                                 Answer(Of frmAbout)(Sub(f)
                                                         stillOpen = f.Visible
                                                         f.cmdCancel.PerformClick()
                                                     End Sub),
                                 Choose("4", 3)).Dispose()
                       Assert.True(stillOpen)
                       ' GetSetting gives an empty string for a key never saved, and FirstStart
                       ' removed any earlier one.
                       Assert.Equal("", GetSetting("LearnRead", "rg", "cd"))
                   End Sub)
    End Sub

    ''' <summary>
    ''' Two starts on two threads, so the second gets a new frmMain default instance that can learn
    ''' the settings only from what the first saved.
    ''' </summary>
    <Fact>
    Sub TheSettingsComeBackAtTheNextStart()
        OnUiThread(Sub()
                       FirstStart()
                       StartGame(ContinueTrial(), Choose("6", 5)).Dispose()
                   End Sub)
        OnUiThread(Sub()
                       Dim ticks As String = Nothing, numButtons As String = Nothing, answers As Decimal
                       ' No code was stored, so the trial dialog opens again at the second start
                       ' and must be answered first.
                       StartGame(ContinueTrial(), Answer(Of frmSelectImg)(Sub(f)
                                                                               ticks = f.CheckedImgString
                                                                               numButtons = f.ComboBoxNumButtons.Text
                                                                               answers = f.NumericUpDown1.Value
                                                                               f.cmdOK.PerformClick()
                                                                           End Sub)).Dispose()
                       ' Choose ticked every picture but the last in name order, so nine ticks
                       ' mean ten pictures, and the unticked one is expected to be yellow.png.
                       Assert.Equal(9, ticks.Split("|"c).Length)
                       Assert.DoesNotContain("yellow.png", ticks)
                       Assert.Equal("6", numButtons)
                       Assert.Equal(5D, answers)
                   End Sub)
    End Sub

    ''' <summary>
    ''' A score of 1 out of 3 puts the car a third of the way along; the wrong answer lowers it to
    ''' 0, so the car returns to Left 0 and still stops.
    ''' </summary>
    <Fact>
    Sub ARightAnswerMovesTheCarOnAndAWrongOneBackThenTheNextPageComes()
        OnUiThread(Sub()
                       FirstStart()
                       Dim frm = StartGame(ContinueTrial(), Choose("4", 3))
                       Dim right = Buttons(frm).Single(Function(b) b.IsCorrect)
                       Click(right)
                       Assert.Equal(Color.Green, right.BorderColor)
                       ' While the car drives, every button stays disabled; they come back only
                       ' when the car stops, and the green border is then reset to blue.
                       Assert.All(Buttons(frm), Sub(b) Assert.False(b.Enabled))
                       Assert.True(WaitFor(Function() Buttons(frm).All(Function(b) b.Enabled)))
                       Assert.Equal(Color.Blue, right.BorderColor)
                       Assert.True(frm.CtlCar1.PictureBoxCar.Left > 0)
                       Dim wrong = Buttons(frm).First(Function(b) Not b.IsCorrect)
                       Click(wrong)
                       Assert.Equal(Color.Red, wrong.BorderColor)
                       Assert.True(WaitFor(Function() Buttons(frm).All(Function(b) b.Enabled)))
                       Assert.Equal(0, frm.CtlCar1.PictureBoxCar.Left)
                       frm.Dispose()
                   End Sub)
    End Sub

    ''' <summary>
    ''' The second right answer brings the score to RequiredScore, so the car raises CarFinished
    ''' instead of CarStopped and the buttons stay disabled; the wait therefore also ends on the
    ''' finish picture.
    ''' </summary>
    <Fact>
    Sub TheRequiredRightAnswersShowTheFinishPicture()
        OnUiThread(Sub()
                       FirstStart()
                       Dim frm = StartGame(ContinueTrial(), Choose("2", 2))
                       For i As Integer = 1 To 2
                           Assert.False(frm.PictureBox1.Visible)
                           Click(Buttons(frm).Single(Function(b) b.IsCorrect))
                           WaitFor(Function() Buttons(frm).All(Function(b) b.Enabled) OrElse frm.PictureBox1.Visible)
                       Next
                       Assert.True(frm.PictureBox1.Visible)
                       Assert.All(Buttons(frm), Sub(b) Assert.False(b.Visible))
                       Assert.False(frm.LabelTitle.Visible)
                       frm.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Sub TheCloseButtonStandsAtTheRightEdgeAndItsMarkLeavesTheClickToIt()
        OnUiThread(Sub()
                       FirstStart()
                       Dim frm = StartGame(ContinueTrial(), Choose("4", 3))
                       ' With no control box, CtlClosButton1 is the way to close the form, and its
                       ' disabled LabelClose lets a click fall through to the control.
                       Assert.False(frm.ControlBox)
                       Assert.True(frm.CtlClosButton1.Visible)
                       Assert.Equal(frm.ClientSize.Width, frm.CtlClosButton1.Right)
                       Assert.False(frm.CtlClosButton1.LabelClose.Enabled)
                       frm.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Sub TheHelpMenuAndTheRegisterButtonOpenTheirDialogs()
        OnUiThread(Sub()
                       FirstStart()
                       Dim frm = StartGame(ContinueTrial(), Choose("4", 3))
                       ' Each PerformClick shows a modal dialog and returns only when it closes,
                       ' so the steps answer About, Help and the Register dialog in that order.
                       Answering(Sub()
                                     frm.AboutToolStripMenuItem.PerformClick()
                                     frm.UsingToolStripMenuItem.PerformClick()
                                     frm.ToolStripRegister.PerformClick()
                                 End Sub,
                                 Answer(Of frmAbout)(Sub(f) f.cmdOK.PerformClick()),
                                 Answer(Of frmHelp)(Sub(f) f.cmdOK.PerformClick()),
                                 Answer(Of frmAbout)(Sub(f)
                                                         Assert.Same(f.TextBox1, f.ActiveControl)
                                                         f.cmdCancel.PerformClick()
                                                     End Sub))
                       frm.Dispose()
                   End Sub)
    End Sub

End Class
