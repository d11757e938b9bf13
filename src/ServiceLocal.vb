' Declares an empty class with no members; ServiceApplication holds an instance of it.
Imports System.Data.SqlServerCe
Public Class ServiceLocal
End Class
