''' <summary>
''' Holds one BelsaNixWSDL.User in a public field; the constructor leaves that field unset.
''' </summary>
Public Class BelsaNixUser
    Public actauser As BelsaNixWSDL.User

    Public Sub New()

    End Sub
End Class
