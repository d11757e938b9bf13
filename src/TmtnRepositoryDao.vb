' Declares an empty class that holds no state or behaviour.
Imports System.Data.SqlServerCe
Public Class TmtnRepositoryDao
End Class
