''' <summary>
''' Picks a language table by its name and returns the text stored under a given name. Languages
''' lists the names that getString accepts.
''' </summary>
Public Class Sprachen
    Private _version As String = "1.0"
    Public Property Version() As String
        Get
            Return _version
        End Get
        Private Set(value As String)

        End Set
    End Property
    Private _languages As New List(Of String)
    Public Property Languages() As List(Of String)
        Get
            Return _languages
        End Get
        Private Set(value As List(Of String))

        End Set
    End Property
    Public Function getString(ByVal s As String, ByVal w As String) As String
        Dim translation As String = ""

        ' A new table is built on every call. An unmatched language name leaves the result as an
        ' empty string, while a known language with an unknown name gives Nothing.
        Select Case s
            Case "Deutsch"
                Dim d As New Deutsch
                translation = d.getTranslation(w)

            Case "English"
                Dim d As New English
                translation = d.getTranslation(w)
        End Select

        Return translation
    End Function
    Sub New()
        _languages.Add("Deutsch")
        _languages.Add("English")
    End Sub
End Class
