''' <summary>
''' One city with a numeric id and a name, filled by Json.NET and stored locally by ServiceRemote as
''' id;name lines.
''' </summary>
Public Class VmtnCitiesViewSDO
  Private _CIT_ID As Long
  Public Property CIT_ID() As Long
    Get
      Return Me._CIT_ID
    End Get
    Set(value As Long)
      Me._CIT_ID = value
    End Set
  End Property
  Private _CIT_NAME As String
  Public Property CIT_NAME() As String
    Get
      Return Me._CIT_NAME
    End Get
    Set(value As String)
      Me._CIT_NAME = value
    End Set
  End Property

End Class
