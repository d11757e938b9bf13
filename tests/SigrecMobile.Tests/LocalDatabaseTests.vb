''' <summary>
''' The local persons table, through the program's own classes on the SQL Server Compact stand-in.
''' </summary>
Public Class LocalDatabaseTests
    ''' <summary>
    ''' TestHost.Start returns at once when its server already exists, so each test class
    ''' constructor can call it and the database, settings and first synchronization are prepared
    ''' only once per run.
    ''' </summary>
    Public Sub New()
        TestHost.Start()
    End Sub

    ''' <summary>
    ''' Fills only the id, uid and name of a person record and leaves every other field at its
    ''' default, which is all the persons synchronization needs here.
    ''' </summary>
    Private Shared Function Person(ByVal id As Long, ByVal uid As String, ByVal name As String) As VmtnPersonsViewSDO
        Dim p As New VmtnPersonsViewSDO()
        p.PER_ID = id
        p.PER_UID = uid
        p.PER_NAME = name
        Return p
    End Function

    ''' <summary>
    ''' Opens a new connection on the data source that InitApplication set; the Using still closes
    ''' it although Return leaves from inside the block.
    ''' </summary>
    Private Shared Function ReadAll() As List(Of TerceroBE)
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(_Definitions.SqlCEDataSource)
            cn.Open()
            Return New PersonsDao().GetList(cn)
        End Using
    End Function

    <Fact>
    Public Sub SincronizarTercerosReplacesTheRowsAndTheDaoReadsThemBack()
        Dim service As New ServiceSincronizacion()
        service.sincronizarTerceros({Person(1, "A1", "Ana"), Person(2, "B2", "Beto")})
        ' The second call leaves only its own row, so synchronizing persons replaces the table
        ' instead of adding to it.
        service.sincronizarTerceros({Person(7, "C3", "Carla")})

        Assert.Equal({"C3"}, ReadAll().Select(Function(t) t.identificacion))
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(_Definitions.SqlCEDataSource)
            cn.Open()
            Dim found As TerceroBE = New PersonsDao().GetByIdentificacion("C3", cn)
            Assert.Equal(7, found.idTercero)
            Assert.Equal("Carla", found.nombre)
            Assert.Null(New PersonsDao().GetByIdentificacion("A1", cn))
        End Using
    End Sub

    <Fact>
    Public Sub AFailedInsertRollsBackKeepingTheOldRowsAndReachesTheCaller()
        Dim service As New ServiceSincronizacion()
        service.sincronizarTerceros({Person(5, "Z9", "Zoe")})
        Assert.ThrowsAny(Of Exception)(Sub() service.sincronizarTerceros({Person(1, "A1", "Ana"), Person(1, "A1", "Ana otra vez")}))
        Assert.Equal({"Z9"}, ReadAll().Select(Function(t) t.identificacion))
    End Sub
End Class
