' An empty class with no fields, methods or properties declared.
Imports System.Data.SqlServerCe
Public Class TmtnUsersDao
End Class
