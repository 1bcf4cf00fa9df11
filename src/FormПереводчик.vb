' Handles the translator form's toolbar and text events: toggle buttons flip their own state,
' write matching text into a text box, and pass the same value to WriteRegistrySetting. Font size
' comes from ComboBox1, and FindButton searches the help text. Every settings write passes the
' resolved values 4398 and 4248 as its first two arguments and varies only the key and value.
' Option Compare Text makes plain string comparisons in this file ignore case. The shared helpers
' at the end let outside code wire events, run InitializeComponent, dispose objects and assign
' control fields.
Option Compare Text

Partial Public Class FormПереводчик
    Inherits Form

    Private Sub HorizontalButton_Click(sender As Object, e As EventArgs) Handles HorizontalButton.Click
        ' The splitter is placed at half the container height. CInt rounds half to even, so a
        ' height of 301 gives 150.5 and then 150.
        SetSplitOrientation(GetSplitContainer1(Me), Orientation.Horizontal)
        SetSplitterDistance(GetSplitContainer1(Me), CInt(GetControlHeight(GetSplitContainer1(Me)) / 2))
        ' Only the orientation not currently in use stays clickable, which stops the same layout
        ' being applied twice.
        SetItemEnabled(GetVerticalButton(Me), True)
        SetItemEnabled(GetHorizontalButton(Me), False)
        SetTextBoxText(GetWindowTextBox(Me), ResolveResource(4498))
        WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(3988), ResolveResource(4498))
    End Sub

    Private Sub LanguageToggleButton_Click(sender As Object, e As EventArgs) Handles LanguageToggleButton.Click
        ' The comparison ignores case. Any label other than resource 1676 falls to the Else branch
        ' and is reset to 1676, so the button only ever alternates between the two texts.
        If CompareStrings(GetItemText(GetLanguageToggleButton(Me)), ResolveResource(1676), True) = 0 Then
            SetItemText(GetLanguageToggleButton(Me), ResolveResource(4660))
            WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(1630), ResolveResource(4660))
        Else
            SetItemText(GetLanguageToggleButton(Me), ResolveResource(1676))
            WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(1630), ResolveResource(1676))
        End If
    End Sub

    Private Sub ClearTranslationButton_Click(sender As Object, e As EventArgs) Handles ClearTranslationButton.Click
        ' The checked state is flipped by hand first, so the branch below acts on the new state.
        If Not IsButtonChecked(GetClearTranslationButton(Me)) Then
            SetChecked(GetClearTranslationButton(Me), True)
        Else
            SetChecked(GetClearTranslationButton(Me), False)
        End If

        ' Both branches write the same value to the text box and to setting key 4044, so the
        ' stored setting always matches the shown text.
        If IsButtonChecked(GetClearTranslationButton(Me)) Then
            SetTextBoxText(GetTranslationTextBox(Me), ResolveResource(4410))
            WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4044), ResolveResource(4410))
        ElseIf Not IsButtonChecked(GetClearTranslationButton(Me)) Then
            SetTextBoxText(GetTranslationTextBox(Me), ResolveResource(4428))
            WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4044), ResolveResource(4428))
        End If
    End Sub

    Private Sub ReplaceButton_Click(sender As Object, e As EventArgs) Handles ReplaceButton.Click
        ' The state flips first, exactly as in the clear-translation toggle, and setting key 4014
        ' mirrors the replace text box.
        If Not IsButtonChecked(GetReplaceButton(Me)) Then
            SetChecked(GetReplaceButton(Me), True)
        Else
            SetChecked(GetReplaceButton(Me), False)
        End If

        If IsButtonChecked(GetReplaceButton(Me)) Then
            SetTextBoxText(GetReplaceTextBox(Me), ResolveResource(4452))
            WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4014), ResolveResource(4452))
        ElseIf Not IsButtonChecked(GetReplaceButton(Me)) Then
            SetTextBoxText(GetReplaceTextBox(Me), ResolveResource(4472))
            WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4014), ResolveResource(4472))
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' The label shows the length followed by resource 4698. For 12 characters it shows "12"
        ' with that text appended.
        SetItemText(GetCharCountLabel(Me), ConcatTwoStrings(IntToText(GetTextLength(GetTextBoxText(GetTextBox1(Me)))), ResolveResource(4698)))
        SetItemForeColor(GetCharCountLabel(Me), GetBlueColor())
        ' The whole text is saved under key 4120 on every change, so the stored value follows each
        ' keystroke.
        WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4120), GetTextBoxText(GetTextBox1(Me)))
    End Sub

    Private Sub ShowPrimaryStatus(sender As Object, e As EventArgs)
        ' This writes the same key, 4140, and the same TextBox3 text as SaveTextBox3Setting.
        WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4140), GetTextBoxText(GetTextBox3(Me)))
    End Sub

    Private Sub DeleteAllButton_Click(sender As Object, e As EventArgs) Handles DeleteAllButton.Click
        ' Clearing all three boxes also empties TextBox2, which neither single-delete button
        ' touches.
        ClearTextBox(GetTextBox1(Me))
        ClearTextBox(GetTextBox2(Me))
        ClearTextBox(GetTextBox3(Me))
    End Sub

    Private Sub DeleteOriginalButton_Click(sender As Object, e As EventArgs) Handles DeleteOriginalButton.Click
        ClearTextBox(GetTextBox1(Me))
    End Sub

    Private Sub DeleteTranslationButton_Click(sender As Object, e As EventArgs) Handles DeleteTranslationButton.Click
        ClearTextBox(GetTextBox3(Me))
    End Sub

    ''' <summary>
    ''' Первая буква в верхний регистр
    ''' </summary>
    Public Function UppercaseFirst(s As String) As String
        ' Input that IsEmptyText reports as empty returns an empty string, which guards the
        ' index-0 read below.
        If IsEmptyText(s) Then
            Return String.Empty
        End If
        ' The character at index 0 is uppercased and the text from index 1 is appended, so "abc"
        ' becomes "Abc" and "a" becomes "A".
        Return ConcatTwoStrings(CharToText(ToUpperChar(GetCharAt(s, 0))), SubstringFrom(s, 1))
    End Function

    Private Sub HandleEmptyEventOne(sender As Object, e As EventArgs)
    End Sub

#Region "шрифт"
    ''' <summary>
    ''' установка шрифта
    ''' </summary>
    Private Sub ApplyFontSettings(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim currentFont As Font
        Dim newFont As Font
        currentFont = GetControlFont(GetTextBox1(Me))
        ' Only the family of TextBox1's current font is kept, and the size is parsed from the
        ' combo text, so "12" gives 12 points. This constructor does not carry over the old style.
        newFont = New Font(GetFontFamily(currentFont), CSng(ParseNumber(GetControlHostText(GetComboBox1(Me)))))
        ' The same Font instance is given to all three boxes, so they always share one family and
        ' size.
        SetControlFont(GetTextBox1(Me), newFont)
        SetControlFont(GetTextBox3(Me), newFont)
        SetControlFont(GetHelpTextBox(Me), newFont)
        RefreshForm(Me)
    End Sub

    Public Sub ChangeStyle()
        ' Building from the existing font keeps its family and size and replaces only the style.
        SetControlFont(GetTextBox1(Me), New Font(GetControlFont(GetTextBox1(Me)), FontStyle.Regular))
    End Sub
#End Region

    Private Sub HandleSplitterMoved(sender As Object, e As SplitterEventArgs)
    End Sub

    Private Sub SaveTextBox3Setting(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4140), GetTextBoxText(GetTextBox3(Me)))
    End Sub

    Private Sub HandleEmptyEventTwo(sender As Object, e As EventArgs)
    End Sub

    Private Sub FindButton_Click(sender As Object, e As EventArgs) Handles FindButton.Click
        ' Both texts are lowercased, and the term is trimmed before the search. The search starts
        ' at _lastMatchPosition, and a result of 0 means no match from there.
        If FindSubstringPosition(_lastMatchPosition, ToLowerText(GetTextBoxText(GetHelpTextBox(Me))), ToLowerText(TrimSpaces(GetControlHostText(GetFindTextBox(Me)))), CompareMethod.Text) <> 0 Then
            FocusControl(GetHelpTextBox(Me))
            ' The returned position is 1-based, so subtracting 1 turns it into the box's 0-based
            ' selection start.
            SetSelectionStart(GetHelpTextBox(Me), FindSubstringPosition(_lastMatchPosition, ToLowerText(GetTextBoxText(GetHelpTextBox(Me))), ToLowerText(TrimSpaces(GetControlHostText(GetFindTextBox(Me)))), CompareMethod.Text) - 1)
            SetSelectionLength(GetHelpTextBox(Me), GetTextLength(TrimSpaces(GetControlHostText(GetFindTextBox(Me)))))
            ScrollTextToCaret(GetHelpTextBox(Me))
            ' The next search starts just after the match. For a 3-character term found at
            ' position 5, the selection starts at 4, so the next search begins at 8.
            _lastMatchPosition = GetSelectionStart(GetHelpTextBox(Me)) + GetTextLength(TrimSpaces(GetControlHostText(GetFindTextBox(Me)))) + 1
        Else
            ShowMessageBox(ResolveResource(5680), MsgBoxStyle.OkOnly, Nothing)
            ' Resetting to 1 makes the next search start again from the beginning of the help
            ' text.
            _lastMatchPosition = 1
        End If
    End Sub

    Private Sub AboutButton_Click(sender As Object, e As EventArgs) Handles AboutButton.Click
        ShowControl(GetAboutForm(GetForms()))
    End Sub

    Private Sub FindTextBox_TextChanged(sender As Object, e As EventArgs) Handles FindTextBox.TextChanged
        ' The button is enabled for any non-empty text. A term of only spaces therefore enables
        ' it, even though the search trims the term.
        If CompareStrings(GetControlHostText(GetFindTextBox(Me)), "", True) <> 0 Then
            SetItemEnabled(GetFindButton(Me), True)
        Else
            SetItemEnabled(GetFindButton(Me), False)
        End If
    End Sub

    Private Sub HandleEmptyEventThree(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' These shared helpers act on a passed-in form, so code outside an instance can attach
    ''' handlers, initialize components and assign control fields.
    ''' </summary>
    Friend Shared Sub AddLoadHandler(form As Form, handler As EventHandler)
        AddHandler form.Load, handler
    End Sub

    Friend Shared Sub AddFormClosingHandler(form As Form, handler As FormClosingEventHandler)
        AddHandler form.FormClosing, handler
    End Sub

    Friend Shared Sub InvokeInitializeComponent(form As FormПереводчик)
        form.InitializeComponent()
    End Sub

    Friend Shared Sub DisposeObject(value As IDisposable)
        value.Dispose()
    End Sub

    Friend Shared Sub SetCheckBox1(form As FormПереводчик, value As CheckBox)
        form.CheckBox1 = value
    End Sub

    Friend Shared Sub SetToolStrip1(form As FormПереводчик, value As ToolStrip)
        form.ToolStrip1 = value
    End Sub

    Friend Shared Sub SetLanguageToolStripButton(form As FormПереводчик, value As ToolStripButton)
        ' The field assigned here is ToolStripButtonЧечРус, whatever the helper's name says.
        form.ToolStripButtonЧечРус = value
    End Sub

    Friend Shared Sub SetToolStripSeparator6(form As FormПереводчик, value As ToolStripSeparator)
        form.ToolStripSeparator6 = value
    End Sub

End Class
