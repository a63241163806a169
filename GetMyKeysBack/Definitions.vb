Namespace Definitions

    ''' <summary>
    ''' One product found in the registry: its name, its decoded product key and its registered owner.
    ''' </summary>
    Public Class Key
        Public Property Software As String
        Public Property Key As String
        Public Property Besitzer As String
    End Class

    ''' <summary>
    ''' The supported software and the search for their product keys in HKEY_LOCAL_MACHINE.
    ''' </summary>
    Public Class Info
        Private _programme As New List(Of String)
        Public ReadOnly Property Programme() As List(Of String)
            Get
                Return _programme
            End Get
        End Property

        'Characters of a product key, indexed by the remainders of the division by 24
        Private Const keyChars As String = "BCDFGHJKMPQRTVWXY2346789"

        Sub New()
            _programme.Add("Microsoft Windows")
            _programme.Add("Microsoft Office")
        End Sub

        ''' <summary>
        ''' Every supported product that holds a digital product id; an empty list when none is found.
        ''' </summary>
        Public Function getKeys() As List(Of Key)
            Dim keys As New List(Of Key)
            Dim hklm = Microsoft.Win32.Registry.LocalMachine

            'Windows
            Using reg = hklm.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")
                addKey(keys, reg, "DigitalProductId")
            End Using

            'Office: SOFTWARE\Microsoft\Office\<version>\Registration\<product>
            Using office = hklm.OpenSubKey("SOFTWARE\Microsoft\Office")
                If office Is Nothing Then Return keys
                For Each version As String In office.GetSubKeyNames()
                    Using registration = office.OpenSubKey(version & "\Registration")
                        If registration Is Nothing Then Continue For
                        For Each product As String In registration.GetSubKeyNames()
                            Using reg = registration.OpenSubKey(product)
                                addKey(keys, reg, "DigitalProductID")
                            End Using
                        Next
                    End Using
                Next
            End Using

            Return keys
        End Function

        'Adds the product of a registry key, if it holds a digital product id
        Private Sub addKey(ByVal keys As List(Of Key), ByVal reg As Microsoft.Win32.RegistryKey, ByVal idName As String)
            If reg Is Nothing Then Return
            Dim id = TryCast(reg.GetValue(idName), Byte())
            If id Is Nothing Then Return

            keys.Add(New Key With {.Software = CStr(reg.GetValue("ProductName")),
                                   .Besitzer = CStr(reg.GetValue("RegisteredOwner")),
                                   .Key = decodeKey(id)})
        End Sub

        ''' <summary>
        ''' The 15 bytes at offsets 52 to 66 form one little-endian number; 25 divisions by 24 give
        ''' the characters, last first, in groups of five.
        ''' </summary>
        Private Function decodeKey(ByVal id As Byte()) As String
            Dim number(14) As Byte
            Array.Copy(id, 52, number, 0, 15)

            Dim result As String = ""
            For i As Integer = 24 To 0 Step -1
                Dim rest As Integer = 0
                For j As Integer = 14 To 0 Step -1
                    rest = rest * 256 + number(j)
                    number(j) = CByte(rest \ 24)
                    rest = rest Mod 24
                Next
                result = keyChars(rest) & result
                If i Mod 5 = 0 AndAlso i > 0 Then result = "-" & result
            Next
            Return result
        End Function
    End Class
End Namespace
