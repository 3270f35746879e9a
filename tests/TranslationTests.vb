''' <summary>
''' Checks Translation's built-in English texts and a language file that overrides them. Without a
''' file, GetText returns the defaults and fills a "0" placeholder with another message's text, and
''' Title_error is the same whichever value the third constructor argument has. A Unicode file of
''' "name == text" lines replaces the named texts and turns "&lt;LF&gt;" into a line feed, while
''' unlisted messages keep their defaults. Translate replaces list items that hold message names
''' with their texts.
''' </summary>
Public Class TranslationTests
    <Fact>
    Public Sub DefaultsWithoutALanguageFile()
        Dim lang As New Translation(Path.Combine(Path.GetTempPath(), "missing.lng"), False, True)
        Assert.Equal("Error", lang.GetText(Translation.msg.Title_error))
        Assert.Equal("Are you sure you wish to close the program ?",
                     lang.GetText(Translation.msg.Question_Are_you_sure_you_wish_to_0, lang.GetText(Translation.msg.Txt_Close_program)))
        Assert.Equal("Error", New Translation(Path.Combine(Path.GetTempPath(), "missing.lng"), False, False).GetText(Translation.msg.Title_error))
    End Sub

    <Fact>
    Public Sub LanguageFileTextWins()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".lng")
        IO.File.WriteAllText(file, "Title_error == Błąd" & vbCrLf & "Txt_Continue == Dalej<LF>teraz" & vbCrLf, Encoding.Unicode)
        Dim lang As New Translation(file, False, True)
        Assert.Equal("Błąd", lang.GetText(Translation.msg.Title_error))
        Assert.Equal("Dalej" & vbLf & "teraz", lang.GetText(Translation.msg.Txt_Continue))
        Assert.Equal("Yes", lang.GetText(Translation.msg.MessageBoxYesButtonText))
        Dim combo As New ComboBox
        combo.Items.AddRange({"Title_error", "Txt_Continue"})
        lang.Translate(combo.Items)
        Assert.Equal({"Błąd", "Dalej" & vbLf & "teraz"}, combo.Items.Cast(Of String)())
        IO.File.Delete(file)
    End Sub
End Class
