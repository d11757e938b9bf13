''' <summary>
''' One person with a numeric PER_ID, a string PER_UID and a name. Json.NET fills arrays of it from
''' the persons response, and sincronizarTerceros inserts each element through PersonsDao.
''' </summary>
Public Class VmtnPersonsViewSDO
  Private _PER_ID As Long
  Public Property PER_ID() As Long
    Get
      Return Me._PER_ID
    End Get
    Set(value As Long)
      Me._PER_ID = value
    End Set
  End Property
  Private _PER_UID As String
  Public Property PER_UID() As String
    Get
      Return Me._PER_UID
    End Get
    Set(value As String)
      Me._PER_UID = value
    End Set
  End Property
  Private _PER_NAME As String
  Public Property PER_NAME() As String
    Get
      Return Me._PER_NAME
    End Get
    Set(value As String)
      Me._PER_NAME = value
    End Set
  End Property

End Class
