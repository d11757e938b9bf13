''' <summary>
''' Menu de funciones. _Definitions declares it; no screen opens it.
''' </summary>
Public Class FuntionsMenuFrm
    Inherits Form
End Class
