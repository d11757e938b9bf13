' Sits between the application and RESTClient. Synchronize fetches cities and branches from the
' service and rewrites two semicolon-separated files in the application directory.
' TmtCitiesGetListLocal and TmtnBranchesGetListLocal read those files back by field position, so
' writer and readers must keep the same field order. Login also sets the device clock from the
' time the service returns. Errors are logged and rethrown.
Imports System
Imports System.IO
Imports System.Collections.Generic

Public Class ServiceRemote
    Private RESTClient As New RESTClient

    ''' <summary>
    ''' The URL of the update folder, as the service gives it for this version.
    ''' </summary>
    Public Function getRepositoryURL(appVersion As String) As String
        Try
            ' ConsultarActualizaciones stores the result as _Update.Url.
            Return Me.RESTClient.GetRepositoryURL(appVersion)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.getRepositoryURL'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function

    Public Sub Synchronize()
        ' Both lists are fetched before the files are touched, so a failed fetch keeps them as
        ' they were.
        Dim cities As List(Of VmtnCitiesViewSDO) = Me.RESTClient.GetCitiesList
        Dim branches As List(Of VmtnBranchesViewSDO) = Me.RESTClient.GetBranchesList
        Dim filePathCities As String = _Definitions.CurrentDirectory & My.Resources.TmtCitiesFile
        If File.Exists(filePathCities) Then File.Delete(filePathCities)
        Dim filePathBranches As String = _Definitions.CurrentDirectory & My.Resources.TmtOwnerDepotsFile
        If File.Exists(filePathBranches) Then File.Delete(filePathBranches)

        Using writer As StreamWriter = File.CreateText(filePathCities)
            For Each city As VmtnCitiesViewSDO In cities
                ' Each city becomes one line of the form id;name. For example, id 7 with name
                ' North is written as 7;North.
                writer.WriteLine(city.CIT_ID & ";" & city.CIT_NAME)
            Next
            writer.Flush()
        End Using

        Using writer As StreamWriter = File.CreateText(filePathBranches)
            For Each branche As VmtnBranchesViewSDO In branches
                ' Branch lines have the form cityId;name;branchId, and TmtnBranchesGetListLocal
                ' reads them back in that order.
                writer.WriteLine(branche.BRC_CITY_ID & ";" & branche.BRC_NAME & ";" & branche.BRC_ID)
            Next
            writer.Flush()
        End Using
    End Sub

    Public Function TmtCitiesGetListLocal() As List(Of VmtnCitiesViewSDO)
        Dim cities As New List(Of VmtnCitiesViewSDO)
        Dim filePath As String = _Definitions.CurrentDirectory & My.Resources.TmtCitiesFile
        ' If the file is absent, for example before the first Synchronize, the result is an empty
        ' list rather than an error.
        If File.Exists(filePath) Then
            Using reader As StreamReader = File.OpenText(filePath)
                While reader.Peek >= 0
                    Dim linea As String = reader.ReadLine
                    Dim datosLinea As String() = linea.Split(";"c)
                    Dim city As New VmtnCitiesViewSDO
                    city.CIT_ID = datosLinea(0)
                    city.CIT_NAME = datosLinea(1)
                    cities.Add(city)
                End While
            End Using
        End If
        Return cities
    End Function

    Public Function TmtnBranchesGetListLocal() As Hashtable
        Dim res As New Hashtable 'Key: CityId Value: List(Of VmtnBranchesViewSDO)
        Dim filePath As String = _Definitions.CurrentDirectory & My.Resources.TmtOwnerDepotsFile
        If File.Exists(filePath) Then
            Using reader As StreamReader = File.OpenText(filePath)
                While reader.Peek >= 0
                    Dim linea As String = reader.ReadLine
                    Dim datosLinea As String() = linea.Split(";"c)
                    Dim branche As New VmtnBranchesViewSDO
                    branche.BRC_CITY_ID = datosLinea(0)
                    branche.BRC_NAME = datosLinea(1)
                    branche.BRC_ID = datosLinea(2)
                    If Not res.ContainsKey(branche.BRC_CITY_ID) Then
                        res.Add(branche.BRC_CITY_ID, New List(Of VmtnBranchesViewSDO))
                    End If
                    DirectCast(res(branche.BRC_CITY_ID), List(Of VmtnBranchesViewSDO)).Add(branche)
                End While
            End Using
        End If
        Return res
    End Function

    Public Function Login(UName As String, UPassword As String, BranchId As Long, Uid As String, AppVersion As String) As Boolean
        Try
            Dim loginDate As DateTime = Me.RESTClient.Login(UName, UPassword, BranchId, Uid, AppVersion)
            ' Assigning DateString and TimeString sets the system date and time, so the device
            ' clock follows the login time the server returns.
            DateString = loginDate.ToString("MM-dd-yyyy")
            TimeString = loginDate.ToString("HH:mm:ss")
            Device.fecha = loginDate
            ' The result is True on success. Any failure is rethrown rather than returned as
            ' False.
            Return True
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.Authenticate'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function
    Public Sub Logout(UName As String, BranchId As Long, Uid As String, AppVersion As String)
        Try
            Me.RESTClient.Logout(UName, BranchId, Uid, AppVersion)
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.Authenticate'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Sub

    Public Function findVmtnPersonsView() As VmtnPersonsViewSDO()
        Try
            ' ToArray returns the array form that sincronizarTerceros takes as input.
            Return Me.RESTClient.GetPersonsList().ToArray
        Catch ex As Exception
            Debug.WriteLine("Exception on 'ServiceMobile.findVmtnPersonsView'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Function

End Class
