''' <summary>
''' Drives translation end to end through the window. Translate puts text in the original pane,
''' clicks the translate button and reads back the translation pane. The cases cover both directions
''' with the replace toggle off and then on, appending instead of clearing, and two public helpers.
''' </summary>
Public Class TranslateTests
    Inherits WindowTest

    Private Shared Function Translate(form As Dranodex.FormПереводчик, original As String) As String
        form.TextBox1.Text = original
        form.TranslateButton.PerformClick()
        Return form.TextBox3.Text
    End Function

    <Fact>
    Public Sub ChechenToRussianWithReplaceOffThenOn()
        Dim form = TestWindow.Open()
        ' With replace off, words are translated one by one: "ДИКА" comes back capitalised as
        ' "Хорошо", and the unknown "Ахмад" passes through unchanged.
        Assert.Equal("Хорошо день, человек Ахмад!", Translate(form, "ДИКА де, стаг Ахмад!"))
        form.ReplaceButton.PerformClick()
        ' With replace on, "ДИКА де" is rendered as the whole phrase "Добрый день".
        Assert.Equal("Добрый день, человек Ахмад!", Translate(form, "ДИКА де, стаг Ахмад!"))
        Assert.Equal("Как дела, мама?", Translate(form, "Муха ду хьал, нана?"))
    End Sub

    <Fact>
    Public Sub RussianToChechenWithReplaceOffThenOn()
        Dim form = TestWindow.Open()
        ' One click switches the direction to Russian into Chechen.
        form.LanguageToggleButton.PerformClick()
        Assert.Equal("Да нана", Translate(form, "Отец МАМА"))
        form.ReplaceButton.PerformClick()
        Assert.Equal("Да-нана", Translate(form, "Отец МАМА"))
        Assert.Equal("Де дика дойла, ваша-йиша", Translate(form, "Добрый день, брат сестра"))
    End Sub

    <Fact>
    Public Sub WithClearOffTheResultIsAddedOnANewLine()
        Dim form = TestWindow.Open()
        ' Clearing starts on, so this click turns it off and the result is appended after a line
        ' break.
        form.ClearTranslationButton.PerformClick()
        form.TextBox3.Text = "прежний"
        Assert.Equal("прежний" & vbCrLf & "День", Translate(form, "де"))
    End Sub

    <Fact>
    Public Sub PublicCallsUppercaseFirstAndChangeStyle()
        Dim form = TestWindow.Open()
        Assert.Equal("", form.UppercaseFirst(""))
        ' Only the first character is uppercased; the rest keep their case.
        Assert.Equal("ДиКА", form.UppercaseFirst("диКА"))
        form.TextBox1.Font = New Drawing.Font(form.TextBox1.Font, Drawing.FontStyle.Bold)
        ' ChangeStyle is expected to drop the bold and return to size 12, the combo's starting
        ' size.
        form.ChangeStyle()
        Assert.Equal(Drawing.FontStyle.Regular, form.TextBox1.Font.Style)
        Assert.Equal(12.0F, form.TextBox1.Font.Size)
    End Sub
End Class
