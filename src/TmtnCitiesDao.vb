' An empty class that declares no members and holds no state.
Imports System.Data.SqlServerCe
Public Class TmtnCitiesDao
End Class
