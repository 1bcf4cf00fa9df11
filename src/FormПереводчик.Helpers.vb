Partial Public Class FormПереводчик
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stand-in for the program's hidden strings: it decodes nothing and gives "#" and the number,
    ''' so each number still names one distinct setting key, value or resource.
    ''' </summary>
    Private Shared Function ResolveResource(n As Integer) As String
        ' Joins "#" and the number, so 4398 yields "#4398". Distinct numbers always give distinct
        ' strings, which keeps every setting key, stored value and resource name apart.
        Return "#" & n
    End Function

#Region "controls"
    ''' <summary>
    ''' Each accessor here is Shared and takes the form explicitly, so the handlers pass Me. It
    ''' returns whatever the field holds, which is Nothing until the constructor's
    ''' InitializeComponent has run.
    ''' </summary>
    Private Shared Function GetTextBox1(form As FormПереводчик) As TextBox
        Return form.TextBox1
    End Function

    Private Shared Function GetTextBox2(form As FormПереводчик) As TextBox
        Return form.TextBox2
    End Function

    Private Shared Function GetTextBox3(form As FormПереводчик) As TextBox
        Return form.TextBox3
    End Function

    ''' <summary>
    ''' The help box is both the target of the find search and the place the load puts the word
    ''' store text, so search positions refer to that text.
    ''' </summary>
    Private Shared Function GetHelpTextBox(form As FormПереводчик) As TextBox
        Return form.HelpTextBox
    End Function

    Private Shared Function GetTranslationTextBox(form As FormПереводчик) As TextBox
        Return form.TranslationTextBox
    End Function

    Private Shared Function GetReplaceTextBox(form As FormПереводчик) As TextBox
        Return form.ReplaceTextBox
    End Function

    ''' <summary>
    ''' This hidden box holds the stored layout value. The load compares it against one value to
    ''' pick stacked panes, and the layout buttons write their value into it.
    ''' </summary>
    Private Shared Function GetWindowTextBox(form As FormПереводчик) As TextBox
        Return form.WindowTextBox
    End Function

    Private Shared Function GetLanguageToggleButton(form As FormПереводчик) As ToolStripButton
        Return form.LanguageToggleButton
    End Function

    Private Shared Function GetClearTranslationButton(form As FormПереводчик) As ToolStripButton
        Return form.ClearTranslationButton
    End Function

    Private Shared Function GetReplaceButton(form As FormПереводчик) As ToolStripButton
        Return form.ReplaceButton
    End Function

    Private Shared Function GetVerticalButton(form As FormПереводчик) As ToolStripButton
        Return form.VerticalButton
    End Function

    Private Shared Function GetHorizontalButton(form As FormПереводчик) As ToolStripButton
        Return form.HorizontalButton
    End Function

    Private Shared Function GetFindButton(form As FormПереводчик) As ToolStripButton
        Return form.FindButton
    End Function

    Private Shared Function GetFindTextBox(form As FormПереводчик) As ToolStripTextBox
        Return form.FindTextBox
    End Function

    ''' <summary>
    ''' The size combo's text is parsed by the font handler as the new point size. The load fills it
    ''' with the sizes 8 to 24.
    ''' </summary>
    Private Shared Function GetComboBox1(form As FormПереводчик) As ToolStripComboBox
        Return form.ComboBox1
    End Function

    Private Shared Function GetFontComboBox(form As FormПереводчик) As ToolStripComboBox
        Return form.FontComboBox
    End Function

    Private Shared Function GetCharCountLabel(form As FormПереводчик) As ToolStripStatusLabel
        Return form.CharCountLabel
    End Function

    Private Shared Function GetWordCountLabel(form As FormПереводчик) As ToolStripStatusLabel
        Return form.WordCountLabel
    End Function

    Private Shared Function GetSplitContainer1(form As FormПереводчик) As SplitContainer
        Return form.SplitContainer1
    End Function
#End Region

#Region "forms and lists"
    ''' <summary>
    ''' My.Forms hands back the project's default instance of each form. Because of that, the list
    ''' views filled during load are the same ones the translate handler reads later.
    ''' </summary>
    Private Shared Function GetForms() As My.MyProject.MyForms
        Return My.Forms
    End Function

    Private Shared Function GetDictionaryForm(forms As My.MyProject.MyForms) As FormСловарь
        Return forms.FormСловарь
    End Function

    Private Shared Function GetAboutForm(forms As My.MyProject.MyForms) As AboutDranodex
        Return forms.AboutDranodex
    End Function

    Private Shared Sub ShowControl(form As Form)
        form.Show()
    End Sub

    Private Shared Function GetStartListView(form As FormСловарь) As ListView
        Return form.LV_че_старт
    End Function

    Private Shared Function GetRussianStartListView(form As FormСловарь) As ListView
        Return form.LV_ру_старт
    End Function

    Private Shared Function GetAvaListView(form As FormСловарь) As ListView
        Return form.LV_ава
    End Function

    Private Shared Function GetFinishListView(form As FormСловарь) As ListView
        Return form.LV_че_фин
    End Function

    Private Shared Function GetRussianFinishListView(form As FormСловарь) As ListView
        Return form.LV_ру_фин
    End Function

    ''' <summary>
    ''' Items is the live collection of the list view, so adds and removes through it change the
    ''' visible list at once.
    ''' </summary>
    Private Shared Function GetListViewItems(list As ListView) As ListView.ListViewItemCollection
        Return list.Items
    End Function

    Private Shared Function GetListViewItemCount(items As ListView.ListViewItemCollection) As Integer
        Return items.Count
    End Function

    ''' <summary>
    ''' An index outside 0 to Count-1 throws. The load only asks for index 0 while the count is
    ''' nonzero, or for the running index of the item it just added.
    ''' </summary>
    Private Shared Function GetListViewItemAt(items As ListView.ListViewItemCollection, index As Integer) As ListViewItem
        Return items(index)
    End Function

    Private Shared Sub RemoveListViewItem(item As ListViewItem)
        item.Remove()
    End Sub

    ''' <summary>
    ''' Adding by text creates an item whose sub-item 0 is that same text. The next sub-item added
    ''' therefore becomes column 1, which the translate handler reads by index 1.
    ''' </summary>
    Private Shared Sub AddListViewItem(items As ListView.ListViewItemCollection, text As String)
        items.Add(text)
    End Sub

    Private Shared Function GetListViewSubItems(item As ListViewItem) As ListViewItem.ListViewSubItemCollection
        Return item.SubItems
    End Function

    Private Shared Sub AddSubItemText(subItems As ListViewItem.ListViewSubItemCollection, text As String)
        subItems.Add(text)
    End Sub
#End Region

#Region "resources and settings"
    Private Shared Function GetResourceManager() As Resources.ResourceManager
        Return My.Resources.ResourceManager
    End Function

    ''' <summary>
    ''' The name is looked up in the project's resources, and the object found is turned into text
    ''' by ConvertToText.
    ''' </summary>
    Private Shared Function LookupResource(store As Resources.ResourceManager, name As String) As Object
        Return store.GetObject(name)
    End Function

    Private Shared Function LoadWordStore() As String
        Return My.Resources.WordStore
    End Function

    Private Shared Function ConvertToText(value As Object) As String
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Peek returns -1 once the reader is exhausted, and the load uses that as its loop end. It is
    ''' checked once per pair, so each loop pass reads two lines.
    ''' </summary>
    Private Shared Function PeekNextChar(reader As IO.StringReader) As Integer
        Return reader.Peek()
    End Function

    Private Shared Function ReadNextLine(reader As IO.StringReader) As String
        Return reader.ReadLine()
    End Function

    ''' <summary>
    ''' SaveSetting stores under the current user's Visual Basic program settings, keyed by
    ''' application, section and key. All writes in this form use the same application and section
    ''' pair.
    ''' </summary>
    Private Shared Sub WriteRegistrySetting(appName As String, section As String, key As String, value As String)
        SaveSetting(appName, section, key, value)
    End Sub

    ''' <summary>
    ''' GetSetting hands back defaultValue when the key is absent, so a first run reads empty text
    ''' for every option.
    ''' </summary>
    Private Shared Function ReadRegistrySetting(appName As String, section As String, key As String, defaultValue As String) As String
        Return GetSetting(appName, section, key, defaultValue)
    End Function
#End Region

#Region "text"
    ''' <summary>
    ''' Returns a negative, zero or positive order. Callers only test for zero, meaning equal under
    ''' the chosen case rule.
    ''' </summary>
    Private Shared Function CompareStrings(a As String, b As String, ignoreCase As Boolean) As Integer
        Return String.Compare(a, b, ignoreCase)
    End Function

    Private Shared Function ConcatTwoStrings(a As String, b As String) As String
        Return a & b
    End Function

    Private Shared Function IntToText(value As Integer) As String
        Return CStr(value)
    End Function

    Private Shared Function GetTextLength(s As String) As Integer
        Return s.Length
    End Function

    Private Shared Function IsEmptyText(s As String) As Boolean
        Return String.IsNullOrEmpty(s)
    End Function

    ''' <summary>
    ''' An index past the end throws, which is why UppercaseFirst checks for empty text before
    ''' asking for index 0.
    ''' </summary>
    Private Shared Function GetCharAt(s As String, index As Integer) As Char
        Return s(index)
    End Function

    Private Shared Function ToUpperChar(c As Char) As Char
        Return Char.ToUpper(c)
    End Function

    Private Shared Function CharToText(c As Char) As String
        Return CStr(c)
    End Function

    ''' <summary>
    ''' Substring(1) on a one-character string returns empty text. So "a" becomes "A" with nothing
    ''' appended.
    ''' </summary>
    Private Shared Function SubstringFrom(s As String, index As Integer) As String
        Return s.Substring(index)
    End Function

    Private Shared Function ToLowerText(s As String) As String
        Return s.ToLower()
    End Function

    Private Shared Function TrimSpaces(s As String) As String
        Return s.Trim()
    End Function

    ''' <summary>
    ''' InStr counts from 1 and returns the 1-based position of the first match at or after start,
    ''' or 0 if there is none. For example, searching "cat" in "a cat" from 1 gives 3. A start less
    ''' than 1 throws.
    ''' </summary>
    Private Shared Function FindSubstringPosition(start As Integer, text As String, find As String, method As CompareMethod) As Integer
        Return InStr(start, text, find, method)
    End Function

    ''' <summary>
    ''' Val reads only the leading numeric part of the text, so "12" gives 12 and "abc" gives 0. A
    ''' zero size then makes the Font constructor in the size handler throw.
    ''' </summary>
    Private Shared Function ParseNumber(text As String) As Double
        Return Val(text)
    End Function

    ''' <summary>
    ''' Math.Round rounds halves to the even neighbour, so 200.5 gives 200 and 201.5 gives 202. That
    ''' affects the splitter position for odd container sizes.
    ''' </summary>
    Private Shared Function RoundValue(value As Double) As Double
        Return Math.Round(value)
    End Function
#End Region

#Region "control state"
    Private Shared Function GetItemText(item As ToolStripItem) As String
        Return item.Text
    End Function

    Private Shared Sub SetItemText(item As ToolStripItem, text As String)
        item.Text = text
    End Sub

    Private Shared Sub SetItemEnabled(item As ToolStripItem, enabled As Boolean)
        item.Enabled = enabled
    End Sub

    Private Shared Sub SetItemForeColor(item As ToolStripItem, color As Color)
        item.ForeColor = color
    End Sub

    Private Shared Function IsButtonChecked(button As ToolStripButton) As Boolean
        Return button.Checked
    End Function

    Private Shared Sub SetChecked(button As ToolStripButton, checked As Boolean)
        button.Checked = checked
    End Sub

    Private Shared Function GetControlHostText(item As ToolStripControlHost) As String
        Return item.Text
    End Function

    Private Shared Function GetTextBoxText(box As TextBox) As String
        Return box.Text
    End Function

    ''' <summary>
    ''' Assigning Text raises TextChanged. During load, restoring TextBox1 or TextBox3 therefore
    ''' runs their save handlers and writes the same value straight back to the settings.
    ''' </summary>
    Private Shared Sub SetTextBoxText(box As TextBox, text As String)
        box.Text = text
    End Sub

    ''' <summary>
    ''' Clear empties the text and raises TextChanged too. So each delete command also overwrites
    ''' the stored original or translation with empty text.
    ''' </summary>
    Private Shared Sub ClearTextBox(box As TextBox)
        box.Clear()
    End Sub

    Private Shared Sub FocusControl(control As Control)
        control.Focus()
    End Sub

    Private Shared Function GetSelectionStart(box As TextBox) As Integer
        Return box.SelectionStart
    End Function

    ''' <summary>
    ''' SelectionStart is 0-based, whereas the InStr positions used by the find handler are 1-based,
    ''' hence the subtraction there.
    ''' </summary>
    Private Shared Sub SetSelectionStart(box As TextBox, start As Integer)
        box.SelectionStart = start
    End Sub

    Private Shared Sub SetSelectionLength(box As TextBox, length As Integer)
        box.SelectionLength = length
    End Sub

    ''' <summary>
    ''' Scrolls the box so the caret, placed at the selection start, is visible. That brings the
    ''' highlighted match into view.
    ''' </summary>
    Private Shared Sub ScrollTextToCaret(box As TextBox)
        box.ScrollToCaret()
    End Sub

    Private Shared Function GetControlHeight(control As Control) As Integer
        Return control.Height
    End Function

    Private Shared Function GetControlWidth(control As Control) As Integer
        Return control.Width
    End Function

    Private Shared Sub SetSplitOrientation(container As SplitContainer, orientation As Orientation)
        container.Orientation = orientation
    End Sub

    ''' <summary>
    ''' The distance must fit within the container and respect the panel minimum sizes. A value
    ''' outside that range throws.
    ''' </summary>
    Private Shared Sub SetSplitterDistance(container As SplitContainer, distance As Integer)
        container.SplitterDistance = distance
    End Sub

    Private Shared Function GetComboItems(combo As ToolStripComboBox) As ComboBox.ObjectCollection
        Return combo.Items
    End Function

    ''' <summary>
    ''' The item is stored as given, so the sizes are added as Byte values and the combo displays
    ''' their text. The size handler later reads that text back through Val.
    ''' </summary>
    Private Shared Sub AddComboItem(items As ComboBox.ObjectCollection, item As Object)
        items.Add(item)
    End Sub

    Private Shared Function GetComboItemCount(items As ComboBox.ObjectCollection) As Integer
        Return items.Count
    End Function

    ''' <summary>
    ''' Index -1 clears the selection, while an index past the last item throws
    ''' ArgumentOutOfRangeException. The load catches that exception around each of its two calls.
    ''' </summary>
    Private Shared Sub SetComboSelectedIndex(combo As ToolStripComboBox, index As Integer)
        combo.SelectedIndex = index
    End Sub

    Private Shared Function ShowMessageBox(text As String, style As MsgBoxStyle, title As Object) As MsgBoxResult
        Return MsgBox(text, style, title)
    End Function
#End Region

#Region "fonts and colours"
    Private Shared Function GetControlFont(control As Control) As Font
        Return control.Font
    End Function

    ''' <summary>
    ''' Font is a reference type, so assigning the same instance to several controls makes them
    ''' share it rather than each holding a copy.
    ''' </summary>
    Private Shared Sub SetControlFont(control As Control, font As Font)
        control.Font = font
    End Sub

    Private Shared Function GetFontFamily(font As Font) As FontFamily
        Return font.FontFamily
    End Function

    Private Shared Function GetFontSize(font As Font) As Single
        Return font.Size
    End Function

    Private Shared Function GetFontName(font As Font) As String
        Return font.Name
    End Function

    ''' <summary>
    ''' Returns the font families installed on the machine. The load adds them in the order this
    ''' array gives them.
    ''' </summary>
    Private Shared Function GetFontFamilies() As FontFamily()
        Return FontFamily.Families
    End Function

    Private Shared Function GetFontFamilyName(family As FontFamily) As String
        Return family.Name
    End Function

    ''' <summary>
    ''' Repaints the form and its children, so the new font shows at once.
    ''' </summary>
    Private Shared Sub RefreshForm(form As Form)
        form.Refresh()
    End Sub

    Private Shared Function GetBlueColor() As Color
        Return Color.Blue
    End Function

    ''' <summary>
    ''' A light yellow colour returned as a Color value. It is given to nothing within this class.
    ''' </summary>
    Private Shared Function GetHelpBackColor() As Color
        Return Color.LightYellow
    End Function
#End Region

End Class
