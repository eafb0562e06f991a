' Stand-in for the program's hidden-string decoder. It decodes nothing and holds no texts:
' every id comes back as a token made from the id itself, so menus and labels show tokens.
Public Module StringDecryptor
    Public Function DecryptString(ByVal id As Integer) As String
        Return id.ToString()
    End Function
End Module
