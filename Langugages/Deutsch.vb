''' <summary>
''' Holds the German display text for interface items and messages, plus a few link targets, each
''' under a name. The constructor fills two parallel lists in step. getTranslation finds a name's
''' position in the first list and returns the text at the same position in the second.
''' </summary>
Public Class Deutsch
    Private _control As New List(Of String)
    Private _translation As New List(Of String)
    ''' <summary>
    ''' Appending to both lists in the same call keeps each name at the same index as its text;
    ''' adding to only one list would shift every later pairing.
    ''' </summary>
    Private Sub add(ByVal c As String, ByVal t As String)
        _control.Add(c)
        _translation.Add(t)
    End Sub
    Public Function getTranslation(ByVal c As String) As String
        ' With a duplicate name, IndexOf finds the first entry, so the earlier text wins; an
        ' unknown name gives -1, so Nothing is returned.
        If _control.IndexOf(c) >= 0 Then
            Return _translation.Item(_control.IndexOf(c))
        End If
        Return Nothing
    End Function

    Sub New()
        add("frmMainText", "Get My Keys Back 2")
        add("tabKeys", "Schlüssel")
        add("tabInfo", "Informationen")
        add("lblInfo", "Bitte kontaktieren Sie mich wenn Sie Support für eine Software benötigen, die hier nicht gelistet ist.")
        add("lblSupportedSoftware", "Unterstüzte Software:")
        add("lblSelLanguage", "Wählen Sie ihre Sprache:")
        add("lblTitle", "Get My Keys Back")
        add("lblVersion", "2.0 by Max Muster / @maxmuster")
        add("lnkVisitHomepage", "Besuchen Sie meine Homepage")
        add("lnkVisitProject", "Besuchen Sie die Projektwebseite")
        add("lblReportBugs", "Fehler melden")
        add("lblContactMe", "Kontaktieren Sie mich")
        add("tsbScan", "Schlüssel suchen")
        add("tsbCopy", "Seriennummer kopieren")
        add("keyRegFor", "Registriert für")
        add("pleaseRestart", "Bitte Starten Sie das Programm neu, damit die neuen Sprachdateien geladen werden können!")

        ' Link targets share the table with captions and are fetched by name the same way.
        add("contact", "http://hp.maxmuster.example/de/kontakt.aspx?show=kontaktform")
        add("projektpage", "http://hp.maxmuster.example/de/projekte/getmykeysback.aspx")
        add("homepage", "http://hp.maxmuster.example/de")


    End Sub
End Class
