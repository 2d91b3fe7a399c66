''' <summary>
''' Holds one BelsaNixWSDL.Group in a public field; the constructor leaves that field unset.
''' </summary>
Public Class BelsaNixAccessGroup
    Public actagroup As BelsaNixWSDL.Group

    Public Sub New()

    End Sub
End Class
