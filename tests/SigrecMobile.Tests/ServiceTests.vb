Imports System.Web.Services.Protocols
Imports Newtonsoft.Json

''' <summary>
''' The web service calls as the program makes them, answered by the stand-in service.
''' </summary>
Public Class ServiceTests
    Public Sub New()
        TestHost.Start()
    End Sub

    <Fact>
    Public Sub LoginRightGivesTheServerDateAndWrongIsUsuarioNoAutorizado()
        Dim service As New ServiceRemote()
        ' Clears the date, so the value checked below can only come from the login answer.
        Device.fecha = Nothing
        ' A successful Login returns True and stores the server's date in Device.fecha.
        Assert.True(service.Login("guardia", "1234", 10, "terminal-1", _Update.cabVersion))
        Assert.Equal(DateTime.Today, Device.fecha.Date)
        Dim fault As Exception = Assert.ThrowsAny(Of SoapException)(Sub() service.Login("guardia", "mala", 10, "terminal-1", _Update.cabVersion))
        ' Excepciones.GetMessage extracts the readable message from the raw SOAP fault text.
        Assert.Equal("Usuario no autorizado!", Excepciones.GetMessage(fault.Message))
    End Sub

    <Fact>
    Public Sub CreateRecordGivesAnEntryThenAnExitAndAFaultForAnUnknownCode()
        Dim client As New RESTClient()
        ' The first record for a code is an entry (E) ending in an hh:mm AM/PM time; the bars are
        ' escaped because they are separators, not regex alternation.
        Assert.Matches("^E\|Luisa Martinez\|Empleado\|\d\d:\d\d (AM|PM)$", client.CreateRecord("1003", 20, "guardia"))
        ' The second record for the same code becomes an exit (S).
        Assert.StartsWith("S|Luisa Martinez|Empleado|", client.CreateRecord("1003", 20, "guardia"))
        Dim fault As Exception = Assert.ThrowsAny(Of SoapException)(Sub() client.CreateRecord("9999", 20, "guardia"))
        Assert.Contains("9999", fault.Message)
    End Sub

    <Fact>
    Public Sub ListsAreParsedIntoTheSdoClassesAndTakeIsHonoured()
        Dim client As New RESTClient()
        ' Cities come back ordered by id, and the later tests rely on this order.
        Assert.Equal({"Bogota", "Medellin", "Cali"}, client.GetCitiesList().Select(Function(c) c.CIT_NAME))
        Dim branch As VmtnBranchesViewSDO = client.GetBranchesList().Single(Function(b) b.BRC_ID = 20)
        Assert.Equal(2L, branch.BRC_CITY_ID)
        Assert.Equal("Sede Poblado", branch.BRC_NAME)
        Assert.Equal("Carlos Gomez", client.GetPersonsList().Single(Function(p) p.PER_UID = "1002").PER_NAME)

        Dim service As New SWMobileService.WebService()
        ' The second argument limits the rows and Nothing keeps the default order, so 2 gives the
        ' first two ids, 1 and 2.
        Dim two() As VmtnCitiesViewSDO = JsonConvert.DeserializeObject(Of VmtnCitiesViewSDO())(service.getVmtnCitiesView1(Nothing, 2))
        Assert.Equal({1L, 2L}, two.Select(Function(c) c.CIT_ID))
        ' Ordering by "CIT_ID DESC" with a limit of 1 gives only the highest id, 3.
        Dim last() As VmtnCitiesViewSDO = JsonConvert.DeserializeObject(Of VmtnCitiesViewSDO())(service.getVmtnCitiesView1("CIT_ID DESC", 1))
        Assert.Equal(3L, last.Single().CIT_ID)
    End Sub

    <Fact>
    Public Sub ConnectionLogRepositoryUrlAndAsynchronousCallsAreAnswered()
        Dim remote As New ServiceRemote()
        remote.Login("supervisor", "abcd", 30, "terminal-log", "1.0")
        remote.Logout("supervisor", 30, "terminal-log", "1.0")
        Dim service As New SWMobileService.WebService()
        ' Login and Logout each add a log row; ordering by CLG_ID DESC lists the newest first, so
        ' the logout comes before the login.
        Dim logs = JsonConvert.DeserializeObject(Of List(Of Dictionary(Of String, Object)))(service.getTrecConnectionLogsView1("CLG_ID DESC", 2))
        Assert.Equal({"logout", "login"}, logs.Select(Function(l) CStr(l("CLG_ACTION"))))
        Assert.All(logs, Sub(l) Assert.Equal("terminal-log", l("CLG_TERMINAL_UID")))

        ' The repository URL is the update folder under the service's base address on the test
        ' port.
        Assert.Equal("http://127.0.0.1:" & TestHost.Port & "/AcsControlServices/update/", remote.getRepositoryURL(_Update.cabVersion))
        ' The Begin/End asynchronous pair must return the same JSON text as the synchronous call.
        Assert.Equal(service.getVmtnBranchesView1(Nothing, 50), service.EndgetVmtnBranchesView1(service.BegingetVmtnBranchesView1(Nothing, 50, Nothing, Nothing)))
        ' Endlogin gives the server's date, here today's.
        Assert.Equal(Date.Today, service.Endlogin(service.Beginlogin("guardia", "1234", 10, "t", "1.0", Nothing, Nothing)).Date)
    End Sub
End Class
