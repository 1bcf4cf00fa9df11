''' <summary>
''' Checks application startup and how the window's Load restores state. A private subclass of the
''' application class exposes the main-form creation, so one test gets the main form without a
''' message loop. Another test runs the whole application and ends it by answering the closing
''' prompt from a timer. The load tests seed settings through TestWindow.Open, then check the
''' restored panes and toggles, the combo lists, the dictionary form's list views and the lower
''' pane.
''' </summary>
Public Class StartAndLoadTests
    Inherits WindowTest

    Private Class Start
        Inherits Dranodex.My.MyApplication

        ''' <summary>
        ''' OnCreateMainForm only assigns MainForm, which is returned here; nothing is shown or run.
        ''' </summary>
        Friend Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartOpensTheTranslatorAsMainForm()
        Dim main As Form = New Start().CreateMainForm()
        Assert.Same(Dranodex.My.MyProject.Forms.FormПереводчик, main)
        main.Show()
        ' DoEvents lets pending window messages run before the label is read.
        Application.DoEvents()
        ' The count is 18, the same number of items the load test expects in LV_ава.
        Assert.Equal("#4604" & "18", DirectCast(main, Dranodex.FormПереводчик).WordCountLabel.Text)
    End Sub

    <Fact>
    Public Sub OkInTheClosingBoxClosesTheWindowAndEndsTheRunThroughShutdown()
        Dim start As New Start()
        Dim shutDown As Boolean
        AddHandler start.Shutdown, Sub() shutDown = True
        ' Run blocks until the window closes, so the close must come from a timer that ticks
        ' inside Run's message loop.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                timer.Stop()
                ' Arming an OK answer before Close accepts the closing prompt, so the window
                ' really closes and Run returns.
                TestWindow.AnswerNextBox(DialogResult.OK)
                Dranodex.My.MyProject.Forms.FormПереводчик.Close()
            End Sub
        timer.Start()
        start.Run({})
        ' Shutdown fired, so the run ended through the application's normal path.
        Assert.True(shutDown)
    End Sub

    <Fact>
    Public Sub LoadRestoresSettingsAndFillsListsSizesAndLowerPane()
        Dim form = TestWindow.Open("#4120", "салам", "#4140", "привет", "#1630", "#4660",
                                   "#4044", "#4428", "#4014", "#4452", "#3988", "#4498")
        Assert.Equal("салам", form.TextBox1.Text)
        Assert.Equal("привет", form.TextBox3.Text)
        Assert.Equal("#4660", form.LanguageToggleButton.Text)
        Assert.False(form.ClearTranslationButton.Checked)
        Assert.True(form.ReplaceButton.Checked)
        Assert.Equal(Orientation.Horizontal, form.SplitContainer1.Orientation)
        Assert.False(form.HorizontalButton.Enabled)
        Assert.False(form.FindButton.Enabled)

        ' Range(8, 17) yields 8 to 24 inclusive; both sides become strings because the combo holds
        ' Byte items.
        Assert.Equal(Enumerable.Range(8, 17).Select(Function(n) CStr(n)), form.ComboBox1.Items.Cast(Of Object)().Select(Function(o) CStr(o)))
        Assert.Equal("12", form.ComboBox1.Text)
        Assert.NotEqual(0, form.FontComboBox.Items.Count)

        Dim dictionary = Dranodex.My.MyProject.Forms.FormСловарь
        ' This test never shows the dictionary form, yet its five list views are expected to be
        ' filled once the main window loads.
        Assert.Equal({2, 2, 18, 2, 2}, {dictionary.LV_че_старт, dictionary.LV_ру_старт, dictionary.LV_ава, dictionary.LV_че_фин, dictionary.LV_ру_фин}.Select(Function(l) l.Items.Count))
        Assert.Equal("дика", dictionary.LV_ава.Items(0).Text)
        Assert.Equal("хорошо", dictionary.LV_ава.Items(0).SubItems(1).Text)
        ' The lower pane holds the WordStore resource text unchanged.
        Assert.Equal(Dranodex.My.Resources.WordStore, form.HelpTextBox.Text)
        Assert.Equal("#4604" & "18", form.WordCountLabel.Text)
    End Sub

    <Fact>
    Public Sub LoadWithNothingSavedKeepsTheDesignerStateAndDefaultCaption()
        Dim form = TestWindow.Open()
        Assert.Equal("#1676", form.LanguageToggleButton.Text)
        Assert.True(form.ClearTranslationButton.Checked)
        Assert.False(form.ReplaceButton.Checked)
        Assert.Equal(Orientation.Vertical, form.SplitContainer1.Orientation)
        Assert.Equal("", form.TextBox1.Text)
    End Sub
End Class
