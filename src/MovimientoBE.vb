''' <summary>
''' Holds one movement record: ids for the entry, branch and visit, its TerceroBE, a date and three
''' text fields, all exposed through plain get/set properties. The Object-typed constructor takes
''' raw database values, maps a DBNull visit id to 0 and converts each other Object argument
''' straight to its field's type.
''' </summary>
Public Class MovimientoBE
    Private _id As Integer
    Private _tercero As TerceroBE
    Private _idSucursal As Integer
    Private _idVisita As Integer
    Private _relativoA As String
    Private _tipoMovimiento As String
    Private _fecha As Date
    Private _estado As String


    ''' <summary>
    ''' Leaves the ids at 0, tercero and the strings at Nothing, and fecha at Date's default value.
    ''' </summary>
    Public Sub New()

    End Sub


    Public Sub New(ByVal id As Object, ByVal tercero As TerceroBE, ByVal idSucursal As Object, ByVal idVisita As Object, ByVal relativoA As Object, ByVal tipoMovimiento As Object, ByVal fecha As Date, ByVal estado As Object)
        Me._id = id
        ' Keeps the given TerceroBE instance itself, so changes made through either reference show
        ' in both.
        Me._tercero = tercero
        Me._idSucursal = idSucursal
        ' After this step 0 stands for a missing visit, so a stored visit id of 0 and a DBNull
        ' read the same.
        If idVisita Is DBNull.Value Then
            Me._idVisita = 0
        Else
            Me._idVisita = idVisita
        End If
        Me._relativoA = relativoA
        Me._tipoMovimiento = tipoMovimiento
        Me._fecha = fecha
        Me._estado = estado
    End Sub


    Public Property id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property


    Public Property tercero() As TerceroBE
        Get
            Return _tercero
        End Get
        Set(ByVal value As TerceroBE)
            _tercero = value
        End Set
    End Property

    Public Property idSucursal() As Integer
        Get
            Return _idSucursal
        End Get
        Set(ByVal value As Integer)
            _idSucursal = value
        End Set
    End Property

    Public Property idVisita() As Integer
        Get
            Return _idVisita
        End Get
        Set(ByVal value As Integer)
            _idVisita = value
        End Set
    End Property

    Public Property relativoA() As String
        Get
            Return _relativoA
        End Get
        Set(ByVal value As String)
            _relativoA = value
        End Set
    End Property

    Public Property tipoMovimiento() As String
        Get
            Return _tipoMovimiento
        End Get
        Set(ByVal value As String)
            _tipoMovimiento = value
        End Set
    End Property

    Public Property fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property

    Public Property estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property
End Class
