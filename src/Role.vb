''' <summary>
''' Two role names held as shared, writable string fields.
''' </summary>
Public Class Role
    Public Shared ADMINISTRADOR As String = "administrador"
    Public Shared SINCRONIZACION As String = "sync"

End Class
