''' <summary>
'''  Clase entidad de negocios
''' </summary>
Public Class UsuarioBE

    Private _usuario As String
    ''' <summary>
    ''' Holds the password text exactly as passed to the constructor or setter; this class does not
    ''' transform or check it.
    ''' </summary>
    Private _password As String
    Private _nombre As String
    Private _idCiudad As Integer
    Private _role As String

    ''' <summary>
    ''' Leaves idCiudad at 0 and the four strings at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies all five values unchanged, with no check for empty or Nothing strings.
    ''' </summary>
    Public Sub New(ByVal usuario As String, ByVal password As String, ByVal nombre As String, ByVal idCiudad As Integer, ByVal role As String)
        Me._usuario = usuario
        Me._password = password
        Me._nombre = nombre
        Me._idCiudad = idCiudad
        Me._role = role
    End Sub

    Public Property usuario() As String
        Get
            Return _usuario
        End Get
        Set(ByVal value As String)
            _usuario = value
        End Set
    End Property

    Public Property password() As String
        Get
            Return _password
        End Get
        Set(ByVal value As String)
            _password = value
        End Set
    End Property

    Public Property nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property

    Public Property idCiudad() As Integer
        Get
            Return _idCiudad
        End Get
        Set(ByVal value As Integer)
            _idCiudad = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any string; no list of allowed roles is checked here.
    ''' </summary>
    Public Property role() As String
        Get
            Return _role
        End Get
        Set(ByVal value As String)
            _role = value
        End Set
    End Property
End Class
