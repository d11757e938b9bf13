' Holds a user's name and password as two string properties. Both backing fields are initialised
' at declaration, so neither getter returns Nothing before a set. IngresoPersonalPorCodigo reads
' UsrName.
Imports System
Public Class TscUsersVOSDO
    Private _UsrName As String = String.Empty
    Public Property UsrName As String
        Get
            Return _UsrName
        End Get
        Set(value As String)
            _UsrName = value
        End Set
    End Property

    Private _UsrPassword As String = String.Empty
    Public Property UsrPassword As String
        Get
            Return _UsrPassword
        End Get
        Set(value As String)
            _UsrPassword = value
        End Set
    End Property

End Class
