' Declares an empty class with no members and no stored state.
Imports System.Data.SqlServerCe
Public Class VmtnPersonsDao
End Class
