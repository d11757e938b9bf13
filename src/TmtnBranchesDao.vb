' Declares an empty class with no fields, properties or methods.
Imports System.Data.SqlServerCe
Public Class TmtnBranchesDao
End Class
