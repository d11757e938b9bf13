' Turns calls on the SWMobileService.WebService proxy into typed results for the service classes.
' The three list methods call a view operation with the same two arguments, receive a JSON array
' as a string, deserialize it with Json.NET and copy the elements into a List. The other methods
' pass their arguments straight through. Every method writes the exception message and its own
' method name to the debug output, then rethrows, so callers still see each failure.
Imports System
Imports Newtonsoft.Json
Imports System.Collections.Generic

Public Class RESTClient
    ''' <summary>
    ''' Each RESTClient has its own proxy instance, and ServiceRemote and ServiceSincronizacion each
    ''' create their own RESTClient, so no proxy is shared between them.
    ''' </summary>
    Private WebService As New SWMobileService.WebService

    'Service Methods

    Public Function GetCitiesList() As List(Of VmtnCitiesViewSDO)
        Try
            Dim json As String = WebService.getVmtnCitiesView1(Nothing, 50)
            ' Json.NET maps each array element to a VmtnCitiesViewSDO by property name. A body of
            ' JSON null gives Nothing, and the loop below then throws; the handler logs that
            ' exception and rethrows it.
            Dim result() As VmtnCitiesViewSDO = JsonConvert.DeserializeObject(Of VmtnCitiesViewSDO())(json)
            Dim resultList As New List(Of VmtnCitiesViewSDO)
            For Each item As VmtnCitiesViewSDO In result
                resultList.Add(item)
            Next
            Return resultList
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'RESTClient.GetCitiesList'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function

    Public Function GetBranchesList() As List(Of VmtnBranchesViewSDO)
        Try
            Dim json As String = WebService.getVmtnBranchesView1(Nothing, 50)
            Dim result() As VmtnBranchesViewSDO = JsonConvert.DeserializeObject(Of VmtnBranchesViewSDO())(json)
            Dim resultList As New List(Of VmtnBranchesViewSDO)
            For Each item As VmtnBranchesViewSDO In result
                resultList.Add(item)
            Next
            Return resultList
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'RESTClient.GetBranchesList'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function


    Public Function GetPersonsList() As List(Of VmtnPersonsViewSDO)
        Try
            Dim json As String = WebService.VmtnPersonsView1(Nothing, 50)
            Dim result() As VmtnPersonsViewSDO = JsonConvert.DeserializeObject(Of VmtnPersonsViewSDO())(json)
            Dim resultList As New List(Of VmtnPersonsViewSDO)
            For Each item As VmtnPersonsViewSDO In result
                resultList.Add(item)
            Next
            Return resultList
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'RESTClient.GetPersonsList'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function

    Public Function CreateRecord(ByVal Code As String, ByVal BranchId As Long, ByVal Username As String) As String
        Try
            Return WebService.createRecord(Code, BranchId, Username)
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'RESTClient.CreateRecord'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function

    Public Function Login(ByVal Username As String, ByVal Password As String, ByVal BranchId As Long, ByVal TerminalUid As String, ByVal AppVersion As String) As DateTime
        Try
            ' The service answers with a DateTime, and ServiceRemote.Login uses it to set the
            ' device clock.
            Return WebService.login(Username, Password, BranchId, TerminalUid, AppVersion)
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'RESTClient.Login'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function

    Public Function GetRepositoryURL(ByVal AppVersion As String) As String
        Try
            Return WebService.getRepositoryURL(AppVersion)
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'RESTClient.GetRepositoryURL'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function

    Public Sub Logout(ByVal Username As String, ByVal BranchId As Long, ByVal TerminalUid As String, ByVal AppVersion As String)
        Try
            ' Logout returns no value, so success means only that no exception was raised.
            WebService.logout(Username, BranchId, TerminalUid, AppVersion)
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'RESTClient.Logout'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Sub

End Class
