Imports Microsoft.Win32
Imports Newtonsoft.Json

''' <summary>
''' The start (InitApplication), the cities and branches of the sign-in screen, sign-in and logout.
''' </summary>
Public Class StartAndSignInTests
    Public Sub New()
        TestHost.Start()
    End Sub

    Private Shared Function ConnectionLogCount() As Integer
        ' Counts every connection-log row, up to 1000, by reading the JSON into a list of untyped
        ' items.
        Return JsonConvert.DeserializeObject(Of List(Of Object))(New SWMobileService.WebService().getTrecConnectionLogsView1(Nothing, 1000)).Count
    End Function

    <Fact>
    Public Sub InitApplicationReadsTheDatabaseAndRegistryDefaultsAndStopsWithoutSigrecSdf()
        OnUi(Sub()
                 ' Removes the saved settings (False: no error if absent), so InitApplication
                 ' falls back to its defaults.
                 Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\DalvoDex", False)
                 _Jobs.serviceApplication.InitApplication()
                 ' The data source points at sigrec.sdf inside CurrentDirectory.
                 Assert.Equal("Data Source = " & ProgramFolder & "\sigrec.sdf; Password = 'YOUR_DB_PASSWORD'", _Definitions.SqlCEDataSource)
                 ' By default the proxy is off, yet the default address and port are still loaded
                 ' and WebProxy is built from them.
                 Assert.False(_Definitions.UseProxy)
                 Assert.Equal("203.0.113.200", _Definitions.ProxyUrl)
                 Assert.Equal(8080, _Definitions.ProxyPort)
                 Assert.Equal(New Uri("http://203.0.113.200:8080/"), _Definitions.WebProxy.GetProxy(New Uri("http://example.org/")))

                 ' Points CurrentDirectory at a new folder that has no sigrec.sdf.
                 _Definitions.CurrentDirectory = Directory.CreateDirectory(Path.Combine(ProgramFolder, "empty")).FullName
                 Try
                     ' Without the local database, InitApplication throws with this message.
                     Assert.Equal("No se detecto base de datos local", Assert.ThrowsAny(Of Exception)(Sub() _Jobs.serviceApplication.InitApplication()).Message)
                 Finally
                     ' Restores the program folder so the later tests find the database again.
                     _Definitions.CurrentDirectory = ProgramFolder
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub WithNoLocalCitiesTheSignInScreenSynchronizesAndFillsItsListsWhichAFailedFetchKeeps()
        OnUi(Sub()
                 ' Deleting the local cities and depots files leaves the sign-in screen with no
                 ' lists, so it asks to synchronize.
                 File.Delete(ProgramFolder & Global.SigrecMobile.My.Resources.TmtCitiesFile)
                 File.Delete(ProgramFolder & Global.SigrecMobile.My.Resources.TmtOwnerDepotsFile)
                 Dim screen As New IndexFrm()
                 ' Registered before Show, because the question appears while the screen is
                 ' showing; Yes starts the synchronization.
                 Dim question = AnswerMessageBox(DialogResult.Yes)
                 screen.Show()
                 Assert.Equal(Global.SigrecMobile.My.Resources.MobileLang.IndexFrmSyncConfirmQuestionMessage, question())
                 Assert.Equal({"Bogota", "Medellin", "Cali"}, screen.CmbCity.Items.Cast(Of VmtnCitiesViewSDO).Select(Function(c) c.CIT_NAME))
                 ' Choosing the second city filters the depots to those whose BRC_CITY_ID is 2,
                 ' which is one branch.
                 screen.CmbCity.SelectedIndex = 1
                 Assert.Equal({"Sede Poblado"}, screen.CmbDepot.Items.Cast(Of VmtnBranchesViewSDO).Select(Function(b) b.BRC_NAME))
                 screen.Close()

                 ' The service unreachable: a closed port.
                 Dim remote As New ServiceRemote()
                 ' The client and the web service are private fields, so reflection reaches them
                 ' to change the service URL.
                 Dim client As Object = GetType(ServiceRemote).GetField("RESTClient", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(remote)
                 Dim service As SWMobileService.WebService = GetType(RESTClient).GetField("WebService", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(client)
                 ' Nothing listens on port 9, so the connection fails.
                 service.Url = "http://127.0.0.1:9/AcsControlServices/WebService.asmx"
                 ' Synchronize lets the WebException reach its caller.
                 Assert.ThrowsAny(Of Net.WebException)(Sub() remote.Synchronize())
                 ' The failed fetch leaves the local files from the earlier synchronization in
                 ' place, three entries each.
                 Assert.Equal(3, remote.TmtCitiesGetListLocal().Count)
                 Assert.Equal(3, remote.TmtnBranchesGetListLocal().Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub SignInStopsOnAnEmptyFieldOrWrongPasswordAndOpensTheMenuOtherwise()
        OnUi(Sub()
                 Dim alert = AnswerMessageBox(DialogResult.OK)
                 ' withEnter raises KeyDown and then KeyUp on the password, as a real Enter press
                 ' does.
                 SignIn("guardia", "mala", withEnter:=True)
                 Assert.Equal("Usuario no autorizado!", alert())
                 Assert.True(_IndexFrm.Visible)
                 ' The KeyUp of the Enter that closed the alert signs in no more; the next alert is the empty user's.
                 Dim calls As Integer = ConnectionLogCount()
                 alert = AnswerMessageBox(DialogResult.OK)
                 ' A lone KeyUp without its KeyDown signs in nothing, so no alert opens and
                 ' alert() stays Nothing.
                 Raise(_IndexFrm.TxtPassword, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                 Assert.Null(alert())
                 SignIn("", "1234")
                 Assert.Equal(Global.SigrecMobile.My.Resources.MobileLang.IndexFrmUserAlert, alert())
                 alert = AnswerMessageBox(DialogResult.OK)
                 SignIn("guardia", "")
                 Assert.Equal(Global.SigrecMobile.My.Resources.MobileLang.IndexFrmPasswordAlert, alert())
                 ' The count is unchanged: the empty-field checks stop before any call to the
                 ' service.
                 Assert.Equal(calls, ConnectionLogCount())

                 SignIn("guardia", "1234", withEnter:=True)
                 Assert.Equal("guardia", ctx.TscUser.UsrName)
                 ' SignIn selects city index 0, the first city; its first branch has id 10.
                 Assert.Equal("Bogota", ctx.TmtCities.CIT_NAME)
                 Assert.Equal(10L, ctx.TmtBranches.BRC_ID)
                 Assert.False(_IndexFrm.Visible)
                 Assert.True(_frmMenu.Visible)
                 Assert.Equal("guardia", _frmMenu.LblCurrentUser.Text)
                 ' Only buttons with a width greater than 0 are counted, so hidden menu entries
                 ' are left out.
                 Assert.Equal(4, _frmMenu.Controls.OfType(Of ImageButton).Count(Function(b) b.Width > 0))
             End Sub)
    End Sub

    <Fact>
    Public Sub LogoutTellsTheServiceAndReturnsToSignInWithThePasswordCleared()
        OnUi(Sub()
                 SignIn("guardia", "1234")
                 Dim calls As Integer = ConnectionLogCount()
                 Dim question = AnswerMessageBox(DialogResult.Yes)
                 _frmMenu.MILogout.PerformClick()
                 Assert.Equal(Global.SigrecMobile.My.Resources.MobileLang.MainMenuFrmLogoutQuestionMessage, question())
                 ' Logging out adds exactly one log row through the service.
                 Assert.Equal(calls + 1, ConnectionLogCount())
                 Assert.True(_IndexFrm.Visible)
                 Assert.False(_frmMenu.Visible)
                 ' Returning to sign-in clears the password field.
                 Assert.Equal("", _IndexFrm.TxtPassword.Text)
             End Sub)
    End Sub
End Class
