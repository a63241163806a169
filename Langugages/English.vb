''' <summary>
''' Holds the English display text for interface items and messages, plus link targets, under the
''' same names used by the German table. The constructor fills a name list and a text list in
''' parallel, and getTranslation returns the text stored at the index where the name is first found.
''' </summary>
Public Class English
    Private _control As New List(Of String)
    Private _translation As New List(Of String)
    Private Sub add(ByVal c As String, ByVal t As String)
        _control.Add(c)
        _translation.Add(t)
    End Sub
    Public Function getTranslation(ByVal c As String) As String
        ' For example, "tabInfo" is at index 2 in _control, so getTranslation returns
        ' "Information" from index 2 of _translation.
        If _control.IndexOf(c) >= 0 Then
            Return _translation.Item(_control.IndexOf(c))
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The entries must be added as pairs in this order; the list positions alone tie each name to
    ''' its text.
    ''' </summary>
    Sub New()
        add("frmMainText", "Get My Keys Back 2")
        add("tabKeys", "Keys")
        add("tabInfo", "Information")
        add("lblInfo", "Feel free to contact me if you need support for software that isn't listed here!")
        add("lblSupportedSoftware", "Supported Software:")
        add("lblSelLanguage", "Choose your language:")
        add("lblTitle", "Get My Keys Back")
        add("lblVersion", "2.0by Max Muster / @maxmuster")
        add("lnkVisitHomepage", "Visit my Homepage")
        add("lnkVisitProject", "Visit Project Homepage")
        add("lblReportBugs", "Report Bug")
        add("lblContactMe", "Contact me")
        add("tsbScan", "Find Keys")
        add("tsbCopy", "Copy Key to Clipboard")
        add("keyRegFor", "Registered for")
        add("pleaseRestart", "Please restart this programm to load the selected language!")

        add("contact", "http://hp.maxmuster.example/en/kontakt.aspx?show=kontaktform")
        add("projektpage", "http://hp.maxmuster.example/en/projekte/getmykeysback.aspx")
        add("homepage", "http://hp.maxmuster.example/en")


    End Sub
End Class
