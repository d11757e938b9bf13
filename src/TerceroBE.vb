''' <summary>
'''  Clase entidad de negocios
''' </summary>
Public Class TerceroBE

    Private _idTercero As Integer
    Private _identificacion As String
    Private _nombre As String
    ''' <summary>
    ''' Empty for rows that PersonsDao.Create inserted, since Create writes TIPO as an empty string.
    ''' </summary>
    Private _tipo As String

    ''' <summary>
    ''' Leaves idTercero at 0 and the three strings at Nothing until the properties are set.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stores the values unchanged; PersonsDao builds instances from the ID_TERCERO,
    ''' IDENTIFICACION, NOMBRE and TIPO columns in this argument order.
    ''' </summary>
    Public Sub New(ByVal idTercero As Integer, ByVal identificacion As String, ByVal nombre As String, ByVal tipo As String)
        Me._idTercero = idTercero
        Me._identificacion = identificacion
        Me._nombre = nombre
        Me._tipo = tipo
    End Sub


    Public Property idTercero() As Integer
        Get
            Return _idTercero
        End Get
        Set(ByVal value As Integer)
            _idTercero = value
        End Set
    End Property

    Public Property identificacion() As String
        Get
            Return _identificacion
        End Get
        Set(ByVal value As String)
            _identificacion = value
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

    Public Property tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property

End Class
