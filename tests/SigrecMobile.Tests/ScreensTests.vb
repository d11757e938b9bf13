Imports System.Web.Services.Protocols
Imports Microsoft.Win32

''' <summary>
''' The screens the main menu opens, run from a sign-in as the program runs them.
''' </summary>
Public Class ScreensTests
    Public Sub New()
        TestHost.Start()
    End Sub

    ''' <summary>
    ''' Counts the rows PersonsDao lists on a fresh connection to the local database.
    ''' </summary>
    Private Shared Function CountTerceros() As Integer
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(_Definitions.SqlCEDataSource)
            cn.Open()
            Return New PersonsDao().GetList(cn).Count
        End Using
    End Function

    <Fact>
    Public Sub RecordScreenShowsAnEntryThenAnExitPanelAndTheServiceMessageForAnUnknownCode()
        ' OnUi runs the body on the single STA screen thread and rethrows any failure wrapped in a
        ' TargetInvocationException, so a failed assertion inside still fails the test.
        OnUi(Sub()
                 SignIn("portero", "5678")
                 ' Raise calls the control's protected OnClick through reflection, which fires the
                 ' menu's handler as a tap would.
                 Raise(_frmMenu.BtnRegistro, "OnClick", EventArgs.Empty)
                 Dim screen As frmPersonal = _frmPersonal
                 ' The date label is the day, the month name taken from months by month number,
                 ' and the year, separated by spaces; for the 5th of March that is "5 " &
                 ' months(3) & " " & year.
                 Assert.Equal(Device.fecha.Day & " " & _Definitions.months(Device.fecha.Month) & " " & Device.fecha.Year, screen.lbldate.Text)
                 Assert.Equal(Date.Today, Device.fecha.Date)
                 Dim movements As New List(Of String)
                 ' The same code is entered twice: the first time records an entry and the second
                 ' an exit.
                 For i As Integer = 1 To 2
                     screen.TxtCodigo.Text = "1004"
                     Raise(screen.TxtCodigo, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                     ' Panels accumulate in PanelMessages, so on the second pass this skips the
                     ' panel whose movement text is already recorded and finds the new exit panel.
                     Dim panel As Panel = screen.PanelMessages.Controls.OfType(Of Panel).First(Function(p) p.Controls.ContainsKey("LblNombre") AndAlso p.Controls("LblNombre").Text = "Jorge Ramirez" AndAlso Not movements.Contains(p.Controls("LblTipoMovimiento").Text))
                     movements.Add(panel.Controls("LblTipoMovimiento").Text)
                 Next
                 ' An entry reads "Ingreso" followed by the time as hh:mm with AM or PM.
                 Assert.Matches("^Ingreso \d\d:\d\d (AM|PM)$", movements(0))
                 Assert.StartsWith("Salida ", movements(1))

                 ' The handler must be registered before the Enter that opens the box, because the
                 ' timer only runs inside the modal box's message loop; message() gives the text
                 ' only after the box was answered.
                 Dim message = AnswerMessageBox(DialogResult.OK)
                 screen.TxtCodigo.Text = "0000"
                 Raise(screen.TxtCodigo, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                 ' An unknown code is reported with the service's fault text, which contains the
                 ' code.
                 Assert.Contains("0000", message())

                 ' A panel goes once it is timeMessagesShow seconds old.
                 Dim old As Panel = _Definitions.HMEssages.Values.OfType(Of Panel).First(Function(p) Not p.IsDisposed)
                 ' The panel's Tag holds its creation time; moving it back by timeMessagesShow
                 ' seconds makes the panel exactly due for removal.
                 old.Tag = Now.AddSeconds(-_Definitions.timeMessagesShow)
                 ' The tick handler is private, so reflection calls it once instead of waiting for
                 ' the form's timer.
                 GetType(frmPersonal).GetMethod("TimerMessages_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen, {Nothing, EventArgs.Empty})
                 Assert.True(old.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub IngresoPersonalPorCodigoReturnsTheAnswerAndRethrowsAFaultThatIsNoWebExceptionAtOnce()
        ' No sign-in happens in this test, so the user that the service call runs under is placed
        ' on ctx by hand.
        ctx.TscUser = New TscUsersVOSDO()
        ctx.TscUser.UsrName = "guardia"
        Dim service As New ServiceSincronizacion()
        ' The answer is bar-separated: the movement letter, the name, the role and then the time;
        ' E marks an entry.
        Assert.StartsWith("E|Ana Perez|Empleado|", service.IngresoPersonalPorCodigo("1001", 30))
        ' The unknown code's fault surfaces from this call as a SoapException, not as some other
        ' exception type.
        Assert.ThrowsAny(Of SoapException)(Function() service.IngresoPersonalPorCodigo("4242", 30))
    End Sub

    <Fact>
    Public Sub SyncScreenWithPersonsCheckedFillsTercerosAndUncheckedFetchesNothing()
        OnUi(Sub()
                 SignIn("guardia", "1234")
                 ' Empties the persons table first, so the count after the unchecked run can be
                 ' compared with zero.
                 Call New ServiceSincronizacion().eliminarTerceros()
                 Raise(_frmMenu.BtnSync, "OnClick", EventArgs.Empty)
                 Dim message = AnswerMessageBox(DialogResult.OK)
                 ' With ChkPersons unchecked, the synchronization still ends with its message but
                 ' stores no persons.
                 _frmSync.BtnSincronizar.PerformClick()
                 Assert.Equal("Sincronizacion Finalizada", message())
                 Assert.Equal(0, CountTerceros())

                 _frmSync.ChkPersons.Checked = True
                 message = AnswerMessageBox(DialogResult.OK)
                 _frmSync.BtnSincronizar.PerformClick()
                 Assert.Equal("Sincronizacion Finalizada", message())
                 ' Once checked, the four persons the service serves are stored locally.
                 Assert.Equal(4, CountTerceros())
             End Sub)
    End Sub

    <Fact>
    Public Sub OptionsScreenSavesTheProxyToTheRegistryAndReloadsIt()
        OnUi(Sub()
                 SignIn("guardia", "1234")
                 Raise(_frmMenu.BtnConfig, "OnClick", EventArgs.Empty)
                 ' The options screen opens showing the proxy address that was loaded at start.
                 Assert.Equal(_Definitions.ProxyUrl, _frmOptions.TxtProxyUrl.Text)
                 _frmOptions.ChkUseProxy.Checked = True
                 _frmOptions.TxtProxyUrl.Text = "127.0.0.1"
                 _frmOptions.NumProxyPort.Value = TestHost.Port
                 _frmOptions.TxtProxyUser.Text = "proxyuser"
                 Dim confirmation = AnswerMessageBox(DialogResult.OK)
                 ' Saving writes the settings to the registry and reloads them into _Definitions,
                 ' as the assertions below check.
                 _frmOptions.MISave.PerformClick()
                 Assert.Equal("Configuracion guardada", confirmation())
                 Try
                     Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\DalvoDex")
                         Assert.Equal("127.0.0.1", key.GetValue("ProxyUrl"))
                         Assert.Equal(TestHost.Port, CInt(key.GetValue("ProxyPort")))
                     End Using
                     Assert.True(_Definitions.UseProxy)
                     Assert.Equal("proxyuser", _Definitions.ProxyUser)
                     ' WebProxy is built from the saved address and port, so GetProxy returns that
                     ' proxy for an outside URI.
                     Assert.Equal(New Uri("http://127.0.0.1:" & TestHost.Port & "/"), _Definitions.WebProxy.GetProxy(New Uri("http://example.org/")))
                 Finally
                     ' Deletes the saved key (False: no error if it is absent) and reruns
                     ' InitApplication so later tests start again from the defaults.
                     Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\\DalvoDex", False)
                     _Jobs.serviceApplication.InitApplication()
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpScreenOpensFromTheMenuAndGoesBack()
        OnUi(Sub()
                 SignIn("guardia", "1234")
                 Raise(_frmMenu.BtnAyuda, "OnClick", EventArgs.Empty)
                 Assert.True(_HelpFrm.Visible)
                 Assert.Equal("guardia", _HelpFrm.LblCurrentUser.Text)
                 ' The help screen's back item hides it and returns to the menu, which must be
                 ' visible and enabled again.
                 _HelpFrm.MIBackForm.PerformClick()
                 Assert.True(_frmMenu.Visible)
                 Assert.True(_frmMenu.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub EveryScreenConstructsWithItsResourcesAndTheQueriesMenuLoadsItsThreeButtons()
        OnUi(Sub()
                 ctx.TscUser = New TscUsersVOSDO()
                 ' Each screen is only constructed here, which loads its resources; a missing
                 ' resource throws before any Dispose runs.
                 Dim screens As Form() = {New HelpFrm(), New InputBoxFrm("t", "x", "d"), New MainMenuFrm(), New SyncFrm(), New UpdateFrm(),
                                          New frmPersonal(), New IndexFrm(), New OptionsFrm(), New FuntionsMenuFrm()}
                 ' Assert.All applies Dispose to each form and fails if any Dispose throws.
                 Assert.All(screens, Sub(f) f.Dispose())
                 Dim queries As New QueriesMenuFrm()
                 queries.Show()
                 ' The count is taken after Show, once the form has loaded its buttons.
                 Assert.Equal(3, queries.Controls.OfType(Of ImageButton).Count())
                 queries.Close()
             End Sub)
    End Sub
End Class
