''' <summary>
''' Exercises the main translator window through its buttons, text boxes and font combo. Each test
''' checks both the immediate effect on the controls and what survives TestWindow.Reopen, which
''' disposes the window and builds a fresh one from the saved settings. Every test starts from
''' TestWindow.Open, which clears the settings and seeds only the key/value pairs it is given, so no
''' test depends on another's saved state. WindowTest's Dispose tears the window down afterward.
''' Modal boxes are answered by TestWindow.AnswerNextBox, armed before the click that raises them,
''' and counted through TestWindow.Answered.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Public Sub DirectionToggleFlipsCaptionAndIsRestored()
        Dim form = TestWindow.Open()
        form.LanguageToggleButton.PerformClick()
        Assert.Equal("#4660", form.LanguageToggleButton.Text)
        ' Reopen disposes the window first, so this caption can only come from the setting the
        ' click wrote.
        Assert.Equal("#4660", TestWindow.Reopen().LanguageToggleButton.Text)
        ' Each Reopen returns a new window, so this second click acts on a freshly loaded one
        ' rather than the window clicked above.
        TestWindow.Reopen().LanguageToggleButton.PerformClick()
        ' Saved reads the raw stored value, which is the same caption a window shows when nothing
        ' is saved.
        Assert.Equal("#1676", TestWindow.Saved("#1630"))
    End Sub

    <Fact>
    Public Sub ClearTranslationToggleKeepsBoxAndSettingInStep()
        Dim form = TestWindow.Open()
        form.ClearTranslationButton.PerformClick()
        ' The designer starts this button checked, so one click unchecks it.
        Assert.False(form.ClearTranslationButton.Checked)
        Assert.Equal("#4428", form.TranslationTextBox.Text)
        Assert.False(TestWindow.Reopen().ClearTranslationButton.Checked)
        TestWindow.Reopen().ClearTranslationButton.PerformClick()
        Assert.True(TestWindow.Reopen().ClearTranslationButton.Checked)
        Assert.Equal("#4410", TestWindow.Saved("#4044"))
    End Sub

    <Fact>
    Public Sub ReplaceToggleKeepsBoxAndSettingInStep()
        Dim form = TestWindow.Open()
        form.ReplaceButton.PerformClick()
        Assert.True(form.ReplaceButton.Checked)
        Assert.Equal("#4452", form.ReplaceTextBox.Text)
        Assert.True(TestWindow.Reopen().ReplaceButton.Checked)
        TestWindow.Reopen().ReplaceButton.PerformClick()
        Assert.False(TestWindow.Reopen().ReplaceButton.Checked)
        Assert.Equal("#4472", TestWindow.Saved("#4014"))
    End Sub

    <Fact>
    Public Sub StackedLayoutSplitsAtHalfAndIsRestored()
        Dim form = TestWindow.Open()
        form.HorizontalButton.PerformClick()
        Assert.Equal(Orientation.Horizontal, form.SplitContainer1.Orientation)
        ' CInt rounds halves to even, so a height of 301 gives 150.5 and expects 150.
        Assert.Equal(CInt(form.SplitContainer1.Height / 2), form.SplitContainer1.SplitterDistance)
        ' Only the button for the other layout stays enabled, so clicking the current layout again
        ' is not possible.
        Assert.True(form.VerticalButton.Enabled)
        Assert.False(form.HorizontalButton.Enabled)
        form = TestWindow.Reopen()
        Assert.Equal(Orientation.Horizontal, form.SplitContainer1.Orientation)
        Assert.False(form.HorizontalButton.Enabled)
    End Sub

    <Fact>
    Public Sub SideBySideLayoutSplitsAtHalfAndIsRestored()
        ' This seeded pair starts the window in the stacked layout, as the load test shows;
        ' without it the window would already be side by side.
        Dim form = TestWindow.Open("#3988", "#4498")
        form.VerticalButton.PerformClick()
        Assert.Equal(Orientation.Vertical, form.SplitContainer1.Orientation)
        ' Math.Round also rounds halves to even by default, so a width of 401 expects 200.
        Assert.Equal(CInt(Math.Round(form.SplitContainer1.Width / 2)), form.SplitContainer1.SplitterDistance)
        Assert.True(form.HorizontalButton.Enabled)
        Assert.False(form.VerticalButton.Enabled)
        Assert.Equal(Orientation.Vertical, TestWindow.Reopen().SplitContainer1.Orientation)
    End Sub

    <Fact>
    Public Sub DeleteButtonsEmptyTheirPanes()
        ' Both panes are seeded through their saved keys, so the delete buttons have text to
        ' remove.
        Dim form = TestWindow.Open("#4120", "салам", "#4140", "привет")
        form.DeleteOriginalButton.PerformClick()
        Assert.Equal("", form.TextBox1.Text)
        Assert.Equal("привет", form.TextBox3.Text)
        ' The original is refilled so the next click can show that deleting the translation leaves
        ' it alone.
        form.TextBox1.Text = "салам"
        form.DeleteTranslationButton.PerformClick()
        Assert.Equal("салам", form.TextBox1.Text)
        Assert.Equal("", form.TextBox3.Text)
        form.TextBox3.Text = "привет"
        form.DeleteAllButton.PerformClick()
        Assert.Equal("", form.TextBox1.Text & form.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub TypingTheOriginalCountsInBlueAndIsRestored()
        Dim form = TestWindow.Open()
        form.TextBox1.Text = "салам"
        ' Five Cyrillic letters give a count of 5 followed by the label's fixed suffix.
        Assert.Equal("5#4698", form.CharCountLabel.Text)
        Assert.Equal(Drawing.Color.Blue, form.CharCountLabel.ForeColor)
        Assert.Equal("салам", TestWindow.Reopen().TextBox1.Text)
    End Sub

    <Fact>
    Public Sub EditingTheTranslationIsRestored()
        TestWindow.Open().TextBox3.Text = "привет"
        Assert.Equal("привет", TestWindow.Reopen().TextBox3.Text)
    End Sub

    <Fact>
    Public Sub FontSizeReachesAllThreePanes()
        Dim form = TestWindow.Open()
        ' The combo holds Byte items, so the lookup needs CByte(20); an Integer 20 is not equal to
        ' a Byte and IndexOf would return -1.
        form.ComboBox1.SelectedIndex = form.ComboBox1.Items.IndexOf(CByte(20))
        Assert.Equal({20.0F, 20.0F, 20.0F}, {form.TextBox1.Font.Size, form.TextBox3.Font.Size, form.HelpTextBox.Font.Size})
    End Sub

    <Fact>
    Public Sub FindSelectsSuccessiveMatchesAndStartsAgainAfterAMiss()
        Dim form = TestWindow.Open()
        Dim text = form.HelpTextBox.Text
        Assert.False(form.FindButton.Enabled)
        ' The surrounding spaces and upper case are expected to be ignored, since the selection is
        ' the lowercase match.
        form.FindTextBox.Text = " ША "
        Assert.True(form.FindButton.Enabled)
        form.FindButton.PerformClick()
        Assert.Equal(text.IndexOf("ша"), form.HelpTextBox.SelectionStart)
        Assert.Equal("ша", form.HelpTextBox.SelectedText)
        ' A second click continues past the previous match instead of reselecting it.
        form.FindButton.PerformClick()
        Assert.Equal(text.IndexOf("ша", text.IndexOf("ша") + 1), form.HelpTextBox.SelectionStart)

        form.FindTextBox.Text = "zzz"
        Dim answered = TestWindow.Answered
        TestWindow.AnswerNextBox()
        ' A query with no match raises a modal box; Answered rising by exactly one shows that one
        ' box appeared and was cancelled.
        form.FindButton.PerformClick()
        Assert.Equal(answered + 1, TestWindow.Answered)
        form.FindTextBox.Text = "ша"
        ' After a miss the search starts over, so the first occurrence is selected again.
        form.FindButton.PerformClick()
        Assert.Equal(text.IndexOf("ша"), form.HelpTextBox.SelectionStart)
        form.FindTextBox.Text = "ш"
        form.FindButton.PerformClick()
        ' The start is read from the window rather than computed, because changing the query need
        ' not reset the search position.
        Dim first = form.HelpTextBox.SelectionStart
        form.FindButton.PerformClick()
        Assert.Equal(text.IndexOf("ш", first + 1), form.HelpTextBox.SelectionStart)

        ' An empty query disables FindButton again.
        form.FindTextBox.Text = ""
        Assert.False(form.FindButton.Enabled)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionClosesAndOpensAgain()
        Dim form = TestWindow.Open()
        form.AboutButton.PerformClick()
        Dim about = Dranodex.My.MyProject.Forms.AboutDranodex
        Assert.True(about.Visible)
        Assert.Equal("Dranodex", about.LabelProductName.Text)
        Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
        Assert.NotNull(about.LogoPictureBox.Image)
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
        form.AboutButton.PerformClick()
        Assert.True(Dranodex.My.MyProject.Forms.AboutDranodex.Visible)
        ' Closed explicitly because WindowTest disposes only the main window.
        Dranodex.My.MyProject.Forms.AboutDranodex.Close()
    End Sub

    <Fact>
    Public Sub CancelInTheClosingBoxKeepsTheWindow()
        Dim form = TestWindow.Open()
        Dim answered = TestWindow.Answered
        ' The box is armed before Close because the closing prompt is modal; answering Cancel must
        ' leave the window open.
        TestWindow.AnswerNextBox()
        form.Close()
        Assert.Equal(answered + 1, TestWindow.Answered)
        Assert.False(form.IsDisposed)
        Assert.True(form.Visible)
    End Sub
End Class
