''' <summary>
''' Carries one branch: its own id, the id of its city and its name. Json.NET fills these from the
''' branch list response. ServiceRemote writes each branch as a cityId;name;id line and groups
''' branches by BRC_CITY_ID when reading them back.
''' </summary>
Public Class VmtnBranchesViewSDO
  Private _BRC_ID As Long
  Public Property BRC_ID() As Long
    Get
      Return Me._BRC_ID
    End Get
    Set(value As Long)
      Me._BRC_ID = value
    End Set
  End Property
  Private _BRC_CITY_ID As Long
  Public Property BRC_CITY_ID() As Long
    Get
      Return Me._BRC_CITY_ID
    End Get
    Set(value As Long)
      Me._BRC_CITY_ID = value
    End Set
  End Property
  Private _BRC_NAME As String
  Public Property BRC_NAME() As String
    Get
      Return Me._BRC_NAME
    End Get
    Set(value As String)
      Me._BRC_NAME = value
    End Set
  End Property
End Class
