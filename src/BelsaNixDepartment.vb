''' <summary>
''' Holds one BelsaNixWSDL.Department in a public field; the constructor leaves that field unset.
''' </summary>
Public Class BelsaNixDepartment
    Public actadepartment As BelsaNixWSDL.Department

    Public Sub New()

    End Sub
End Class
