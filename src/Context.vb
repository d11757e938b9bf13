Imports System.Data.SqlServerCe


''' <summary>
''' Shared across the application through the ctx instance in _Definitions; its fields start as
''' Nothing.
''' </summary>
Public Class Context
    Public TscUser As TscUsersVOSDO
    Public TmtCities As VmtnCitiesViewSDO
    Public TmtBranches As VmtnBranchesViewSDO

 
End Class
