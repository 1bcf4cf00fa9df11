' Loads the translator window's saved settings and dictionary lists, and turns typed text into its
' translation. OnFormLoad restores text boxes, the direction caption, check states and the split
' layout from registry settings. It fills the size and font pickers and reloads five list views on
' the dictionary form from embedded resources, two lines per entry. TranslateButton_Click then
' reads those lists. It picks a direction from the toggle's caption and runs optional phrase
' passes before and after a word-by-word lookup in the main list. VerticalButton_Click writes its
' layout choice back under the key that the load reads.
Option Compare Text
Imports System.IO
Partial Public Class FormПереводчик
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The registry reads come first because every check-state and layout decision below compares
    ''' the text boxes that those reads have just filled.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        Dim sizeValue As Byte
        Dim avaIndex, russianStartIndex, russianFinishIndex, startIndex, finishIndex, selectedIndex As Integer
        Dim startReader, russianStartReader, avaReader, finishReader, russianFinishReader As StringReader
        Dim fontSize As Integer
        Dim family As FontFamily

        SetItemEnabled(GetFindButton(Me), False)
        SetTextBoxText(GetTextBox1(Me), ReadRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4120), ""))
        SetTextBoxText(GetTextBox3(Me), ReadRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4140), ""))
        SetItemText(GetLanguageToggleButton(Me), ReadRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(1630), ""))
        SetTextBoxText(GetTranslationTextBox(Me), ReadRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4044), ""))
        SetTextBoxText(GetReplaceTextBox(Me), ReadRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(4014), ""))
        SetTextBoxText(GetWindowTextBox(Me), ReadRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(3988), ""))

        ' An empty saved caption gets the default caption, and TranslateButton_Click treats that
        ' caption as the first direction.
        If CompareStrings(GetItemText(GetLanguageToggleButton(Me)), "", True) = 0 Then
            SetItemText(GetLanguageToggleButton(Me), ResolveResource(1676))
        End If
        ' Each check box changes only when the saved text equals one of its two resolved values.
        ' Any other saved text leaves the designer's check state as it is.
        If CompareStrings(GetTextBoxText(GetTranslationTextBox(Me)), ResolveResource(4410), True) = 0 Then
            SetChecked(GetClearTranslationButton(Me), True)
        End If
        If CompareStrings(GetTextBoxText(GetTranslationTextBox(Me)), ResolveResource(4428), True) = 0 Then
            SetChecked(GetClearTranslationButton(Me), False)
        End If
        If CompareStrings(GetTextBoxText(GetReplaceTextBox(Me)), ResolveResource(4452), True) = 0 Then
            SetChecked(GetReplaceButton(Me), True)
        End If
        If CompareStrings(GetTextBoxText(GetReplaceTextBox(Me)), ResolveResource(4472), True) = 0 Then
            SetChecked(GetReplaceButton(Me), False)
        End If
        ' Only this one saved value switches the layout at load time. Otherwise the designer's
        ' orientation and button states stay in force.
        If CompareStrings(GetTextBoxText(GetWindowTextBox(Me)), ResolveResource(4498), True) = 0 Then
            SetSplitOrientation(GetSplitContainer1(Me), Orientation.Horizontal)
            SetItemEnabled(GetVerticalButton(Me), True)
            SetItemEnabled(GetHorizontalButton(Me), False)
            ' The splitter is placed at half the container's height, so a 400-pixel-high container
            ' splits at 200.
            SetSplitterDistance(GetSplitContainer1(Me), CInt(RoundValue(GetControlHeight(GetSplitContainer1(Me)) / 2)))
        End If

        ' The current font size is rounded to an integer so that it can match one of the whole
        ' sizes offered, 8 to 24.
        fontSize = CInt(RoundValue(GetFontSize(GetControlFont(GetTextBox1(Me)))))
        For sizeValue = 8 To 24
            AddComboItem(GetComboItems(GetComboBox1(Me)), sizeValue)
            ' The matching item is always the one just added, so its index is the count minus one.
            ' For size 12, the items 8 through 12 are in the list, so the index is 4. If no size
            ' matches, selectedIndex keeps its default of 0, which is size 8.
            If sizeValue = fontSize Then
                selectedIndex = GetComboItemCount(GetComboItems(GetComboBox1(Me))) - 1
            End If
        Next
        Try
            SetComboSelectedIndex(GetComboBox1(Me), selectedIndex)
        Catch ex As Exception
            ' If selecting the index throws, the last size, 24, is selected instead.
            SetComboSelectedIndex(GetComboBox1(Me), GetComboItemCount(GetComboItems(GetComboBox1(Me))) - 1)
        End Try

        ' A family that is not installed leaves no family selected.
        selectedIndex = -1
        For Each family In GetFontFamilies()
            AddComboItem(GetComboItems(GetFontComboBox(Me)), GetFontFamilyName(family))
            ' The font's name is matched against each installed family, and the index of the last
            ' family that matches is kept.
            If CompareStrings(GetFontName(GetControlFont(GetTextBox1(Me))), GetFontFamilyName(family), True) = 0 Then
                selectedIndex = GetComboItemCount(GetComboItems(GetFontComboBox(Me))) - 1
            End If
        Next
        Try
            SetComboSelectedIndex(GetFontComboBox(Me), selectedIndex)
        Catch ex As Exception
            SetComboSelectedIndex(GetComboBox1(Me), 0)
        End Try

        ' The list is emptied first because the item counter below starts at 0. It points at the
        ' item just added only if the list held nothing before.
        While GetListViewItemCount(GetListViewItems(GetStartListView(GetDictionaryForm(GetForms())))) <> 0
            RemoveListViewItem(GetListViewItemAt(GetListViewItems(GetStartListView(GetDictionaryForm(GetForms()))), 0))
        End While
        ' The resource text is read two lines at a time: the first line becomes the item's text
        ' and the second its sub-item, forming one pair.
        startReader = New StringReader(ConvertToText(LookupResource(GetResourceManager(), ResolveResource(4522))))
        While PeekNextChar(startReader) <> -1
            AddListViewItem(GetListViewItems(GetStartListView(GetDictionaryForm(GetForms()))), ReadNextLine(startReader))
            AddSubItemText(GetListViewSubItems(GetListViewItemAt(GetListViewItems(GetStartListView(GetDictionaryForm(GetForms()))), startIndex)), ReadNextLine(startReader))
            startIndex = startIndex + 1
        End While

        While GetListViewItemCount(GetListViewItems(GetRussianStartListView(GetDictionaryForm(GetForms())))) <> 0
            RemoveListViewItem(GetListViewItemAt(GetListViewItems(GetRussianStartListView(GetDictionaryForm(GetForms()))), 0))
        End While
        russianStartReader = New StringReader(ConvertToText(LookupResource(GetResourceManager(), ResolveResource(4542))))
        While PeekNextChar(russianStartReader) <> -1
            AddListViewItem(GetListViewItems(GetRussianStartListView(GetDictionaryForm(GetForms()))), ReadNextLine(russianStartReader))
            AddSubItemText(GetListViewSubItems(GetListViewItemAt(GetListViewItems(GetRussianStartListView(GetDictionaryForm(GetForms()))), russianStartIndex)), ReadNextLine(russianStartReader))
            russianStartIndex = russianStartIndex + 1
        End While

        While GetListViewItemCount(GetListViewItems(GetAvaListView(GetDictionaryForm(GetForms())))) <> 0
            RemoveListViewItem(GetListViewItemAt(GetListViewItems(GetAvaListView(GetDictionaryForm(GetForms()))), 0))
        End While
        avaReader = New StringReader(ConvertToText(LookupResource(GetResourceManager(), ResolveResource(4562))))
        While PeekNextChar(avaReader) <> -1
            AddListViewItem(GetListViewItems(GetAvaListView(GetDictionaryForm(GetForms()))), ReadNextLine(avaReader))
            AddSubItemText(GetListViewSubItems(GetListViewItemAt(GetListViewItems(GetAvaListView(GetDictionaryForm(GetForms()))), avaIndex)), ReadNextLine(avaReader))
            avaIndex = avaIndex + 1
        End While

        While GetListViewItemCount(GetListViewItems(GetFinishListView(GetDictionaryForm(GetForms())))) <> 0
            RemoveListViewItem(GetListViewItemAt(GetListViewItems(GetFinishListView(GetDictionaryForm(GetForms()))), 0))
        End While
        finishReader = New StringReader(ConvertToText(LookupResource(GetResourceManager(), ResolveResource(4572))))
        While PeekNextChar(finishReader) <> -1
            AddListViewItem(GetListViewItems(GetFinishListView(GetDictionaryForm(GetForms()))), ReadNextLine(finishReader))
            AddSubItemText(GetListViewSubItems(GetListViewItemAt(GetListViewItems(GetFinishListView(GetDictionaryForm(GetForms()))), finishIndex)), ReadNextLine(finishReader))
            finishIndex = finishIndex + 1
        End While

        While GetListViewItemCount(GetListViewItems(GetRussianFinishListView(GetDictionaryForm(GetForms())))) <> 0
            RemoveListViewItem(GetListViewItemAt(GetListViewItems(GetRussianFinishListView(GetDictionaryForm(GetForms()))), 0))
        End While
        russianFinishReader = New StringReader(ConvertToText(LookupResource(GetResourceManager(), ResolveResource(4588))))
        While PeekNextChar(russianFinishReader) <> -1
            AddListViewItem(GetListViewItems(GetRussianFinishListView(GetDictionaryForm(GetForms()))), ReadNextLine(russianFinishReader))
            AddSubItemText(GetListViewSubItems(GetListViewItemAt(GetListViewItems(GetRussianFinishListView(GetDictionaryForm(GetForms()))), russianFinishIndex)), ReadNextLine(russianFinishReader))
            russianFinishIndex = russianFinishIndex + 1
        End While

        ' The word count is the number of pairs in the main list, added after a resolved prefix.
        SetTextBoxText(GetHelpTextBox(Me), LoadWordStore())
        SetItemText(GetWordCountLabel(Me), ConcatTwoStrings(ResolveResource(4604), IntToText(GetListViewItemCount(GetListViewItems(GetAvaListView(GetDictionaryForm(GetForms())))))))
    End Sub

    ''' <summary>
    ''' Switches the layout to side-by-side panes split at half the width. It enables only the other
    ''' orientation's button and saves the choice so that the next load restores it.
    ''' </summary>
    Private Sub VerticalButton_Click(sender As Object, e As EventArgs) Handles VerticalButton.Click
        SetSplitOrientation(GetSplitContainer1(Me), Orientation.Vertical)
        SetSplitterDistance(GetSplitContainer1(Me), CInt(RoundValue(GetControlWidth(GetSplitContainer1(Me)) / 2)))
        SetItemEnabled(GetHorizontalButton(Me), True)
        SetItemEnabled(GetVerticalButton(Me), False)
        SetTextBoxText(GetWindowTextBox(Me), ResolveResource(4640))
        ' The same key is read into the window text box at load time.
        WriteRegistrySetting(ResolveResource(4398), ResolveResource(4248), ResolveResource(3988), ResolveResource(4640))
    End Sub

    ''' <summary>
    ''' Translates the original into the translation pane, in the direction that the toggle's
    ''' caption names.
    ''' </summary>
    Private Sub TranslateButton_Click(sender As Object, e As EventArgs) Handles TranslateButton.Click
        Dim dictionary As FormСловарь = GetDictionaryForm(GetForms())
        Dim startList, finishList As ListView
        Dim termColumn, pairColumn As Integer
        Dim result As String
        ' Replaces each pair of a list in the text, its first column by its second, case ignored.
        Dim replacePairs = Function(text As String, list As ListView) As String
                               For Each item As ListViewItem In GetListViewItems(list)
                                   text = Regex.Replace(text, Regex.Escape(item.Text), Function(m) GetListViewSubItems(item)(1).Text, RegexOptions.IgnoreCase)
                               Next
                               Return text
                           End Function

        ' The caption the load falls back to is Chechen to Russian. The other reads the main list
        ' from its second column to its first.
        If CompareStrings(GetItemText(GetLanguageToggleButton(Me)), ResolveResource(1676), True) = 0 Then
            startList = GetStartListView(dictionary)
            finishList = GetFinishListView(dictionary)
            pairColumn = 1
        Else
            startList = GetRussianStartListView(dictionary)
            finishList = GetRussianFinishListView(dictionary)
            termColumn = 1
        End If

        result = GetTextBoxText(GetTextBox1(Me))
        ' The start list acts on the raw text before the word lookup, so multi-word phrases can be
        ' replaced before they are split into words.
        If IsButtonChecked(GetReplaceButton(Me)) Then
            result = replacePairs(result, startList)
        End If
        ' Each run of letters or digits found in the main list becomes its pair; the rest stays.
        result = Regex.Replace(result, "[\p{L}\p{N}]+",
                               Function(word)
                                   ' The scan stops at the first pair whose lookup column equals
                                   ' the word. With two pairs for the same word, the earlier one
                                   ' wins.
                                   For Each item As ListViewItem In GetListViewItems(GetAvaListView(dictionary))
                                       If CompareStrings(GetListViewSubItems(item)(termColumn).Text, word.Value, True) = 0 Then
                                           Return GetListViewSubItems(item)(pairColumn).Text
                                       End If
                                   Next
                                   ' A word not in the list is returned unchanged, so "Hello,
                                   ' world" keeps its comma and space, and any unknown word passes
                                   ' through as typed.
                                   Return word.Value
                               End Function)
        ' The finish list runs on the translated text, so its first column must hold output-side
        ' wording.
        If IsButtonChecked(GetReplaceButton(Me)) Then
            result = replacePairs(result, finishList)
        End If
        result = UppercaseFirst(result)

        If IsButtonChecked(GetClearTranslationButton(Me)) Then
            SetTextBoxText(GetTextBox3(Me), result)
        Else
            ' Without the clearing option, each result is added on a new line below the earlier
            ' output. If that output is empty, the text begins with a line break.
            SetTextBoxText(GetTextBox3(Me), ConcatTwoStrings(GetTextBoxText(GetTextBox3(Me)), ConcatTwoStrings(vbCrLf, result)))
        End If
    End Sub
End Class
