''' <summary>
''' Checks getString: known language and element give text, unknown language gives empty text,
''' unknown element Nothing.
''' </summary>
Public Class SprachenTests
    <Fact>
    Public Sub UnknownLanguageGivesEmptyTextAndUnknownElementNothing()
        Dim lng As New Langugages.Sprachen
        Assert.Equal("Keys", lng.getString("English", "tabKeys"))
        Assert.Equal("", lng.getString("Français", "tabKeys"))
        Assert.Null(lng.getString("Deutsch", "noSuchElement"))
    End Sub
End Class
